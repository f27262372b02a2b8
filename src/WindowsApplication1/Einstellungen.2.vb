' Backs the settings form: loading copies the current configuration and shared program state into
' the controls, and saving writes them back, optionally relocates the data and backup folders,
' recomputes the year's data and closes the form. The focus handlers of the main category fields
' record the field's number in iHKIndex and copy each name into sKategorieNamen only when focus
' leaves the field, so names reach the array while the user is still editing. The subcategory
' fields hand their work to shared routines. Closing always re-reads the stored settings from
' sPfadDaten and writes defaults if no start date exists, so FormClosed runs after Save as well as
' after a plain close.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Namespace WindowsApplication1
Partial Public Class Einstellungen
  Inherits System.Windows.Forms.Form
#Region "Ereignisse"
  ''' <summary>
  ''' Runs the whole save in a fixed order: a backup call before anything changes, the licence
  ''' check, reading target times, an optional data-folder move, an optional backup-folder move,
  ''' then writing Config, recomputing and closing. Every data-folder branch that fails or is
  ''' declined puts the text box back to the old folder first, because the text box is what finally
  ''' goes into Config.sDatenDir.
  ''' </summary>
  Private Sub einstellungenSpeichernButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles einstellungenSpeichernButton.Click
    Dim iTagEndeJahr As Integer
    Dim j As Integer = 0
    Dim iReturn As Integer
    Dim sVerzeichnisOrig As String
    Dim sDatenVerzeichnis As String

    ' Each year lives in its own subfolder named "DZeit" plus the year, so for year Y under root R
    ' the move works on R\DZeitY.
    Dim sVerzeichnisNeu As String = einstellungenDatenSpeichern.Text & "\DZeit" & sJahrNow
    sVerzeichnisOrig = Config.sDatenDir & "\DZeit" & sJahrNow
    ' The old root is kept here because Config.sDatenDir is overwritten before the loop that moves
    ' the other years' folders, and that loop still needs the old location.
    sDatenVerzeichnis = Config.sDatenDir
    ' The day number of 31 December gives the number of days in the year, 365 or 366 in a leap
    ' year, which bounds the per-day copy loop. The string is in day.month.year order, so CDate
    ' relies on the current culture accepting that order.
    iTagEndeJahr = CDate("31.12." & sJahrNow).DayOfYear

    ' The same call runs again after a successful folder switch, so it happens once before any
    ' change and once against the new path.
    Call ZeiterfassungBakfileSchreiben()
    ' Load reads this flag to disable the data editor and the new-data button, so after a save
    ' those controls follow only the year rule.
    bStartCode = False

    ' The code is stored in Config before LizPrufen runs. The cases handled are 0, 1 and 2; any
    ' other return leaves the overview's licence label as it was.
    Config.sLizenzCode = einstellungenLizenz.Text
    iReturn = LizPrufen()
    Select Case iReturn
      Case 0 'Testphase
        My.Forms.Ubersicht.ubersichtLizenzName.Text = "Testphase"
      Case 1 'lizenziert
        My.Forms.Ubersicht.ubersichtLizenzName.Text = sLizenzName
      Case 2 'Lizenznummer falsch
        MessageBox.Show("Der eingegebene Lizenzschlüssel ist falsch!", "Lizenzierung")
        My.Forms.Ubersicht.ubersichtLizenzName.Text = "Testphase"
    End Select
    Call KatSchieben()

    'Speichern Sollzeiten
    sTagSollZeit(1) = Format(AnzeigeVal(einstellungenStdEingabe_1.Text), "0000")
    ' Format pads each value to four digits, so a value of 830 is stored as "0830". Slots 1 to 7
    ' follow the seven input fields in order.
    sTagSollZeit(2) = Format(AnzeigeVal(einstellungenStdEingabe_2.Text), "0000")
    sTagSollZeit(3) = Format(AnzeigeVal(einstellungenStdEingabe_3.Text), "0000")
    sTagSollZeit(4) = Format(AnzeigeVal(einstellungenStdEingabe_4.Text), "0000")
    sTagSollZeit(5) = Format(AnzeigeVal(einstellungenStdEingabe_5.Text), "0000")
    sTagSollZeit(6) = Format(AnzeigeVal(einstellungenStdEingabe_6.Text), "0000")
    sTagSollZeit(7) = Format(AnzeigeVal(einstellungenStdEingabe_7.Text), "0000")
    ' Slot 0 is kept equal to slot 7, so the seventh field's time can be read under either index.
    sTagSollZeit(0) = sTagSollZeit(7)
    ' The start date is stored as a dd.MM.yyyy string, which Load turns back into a date with
    ' CDate. The start overtime is padded to five digits, so 120 becomes "00120".
    sStartDatum = Format(einstellungenStartDatumPicker.Value, "dd.MM.yyyy")
    sStartUberzeit = Format(AnzeigeVal(einstellungenStartUberzeit.Text), "00000")

    ' Backslashes are turned into forward slashes on both sides, so paths that differ only in
    ' separator style do not count as a new folder. The string comparison is otherwise exact,
    ' including letter case.
    If Config.sDatenDir.Replace("\", "/") <> einstellungenDatenSpeichern.Text.Replace("\", "/") Then
      ' iReturn holds the DialogResult here. Option Strict Off allows the implicit conversion to
      ' Integer.
      iReturn = MessageBox.Show("Sollen die Daten in den neuen Datenordner verschoben werden?", "Neuer Datenordner", MessageBoxButtons.YesNo)
      Select Case iReturn
        Case DialogResult.No
          ' Putting the text back keeps the old folder when Config.sDatenDir is finally written
          ' from this text box.
          einstellungenDatenSpeichern.Text = Config.sDatenDir
        Case DialogResult.Yes

          ' 367 is more than the largest day number, 366, so setting Value to any day in the copy
          ' loop stays within range.
          einstellungenProgressBar.Maximum = 367
          Try
            ' If the target year folder already exists, answering No restores the text box, and
            ' Exit Select leaves the Yes case, which skips the copy and the Config switch.
            If My.Computer.FileSystem.DirectoryExists(sVerzeichnisNeu) Then
              Dim resultUberschreiben As DialogResult = MessageBox.Show("In diesem Ordner existieren schon Daten. Sollen sie überschrieben werden?", "Neuer Datenordner", _
                MessageBoxButtons.YesNo)
              If resultUberschreiben = DialogResult.No Then
                einstellungenDatenSpeichern.Text = Config.sDatenDir
                Exit Select
              End If
            End If
            Cursor = Cursors.WaitCursor
            My.Computer.FileSystem.CreateDirectory(sVerzeichnisNeu)
            ' Overwrite is on for every copy. CopyFile throws if a source file is missing, for
            ' example a day without a file, and the Catch below then abandons the switch. Day
            ' files use three-digit numbers, so day 5 is DTag005.zef.
            My.Computer.FileSystem.CopyFile(sVerzeichnisOrig & "\ZEinstellungen.zef", sVerzeichnisNeu & "\ZEinstellungen.zef", True)
            My.Computer.FileSystem.CopyFile(sVerzeichnisOrig & "\Auswertung.zef", sVerzeichnisNeu & "\Auswertung.zef", True)
            For j = 1 To iTagEndeJahr
              einstellungenProgressBar.Value = j
              My.Computer.FileSystem.CopyFile(sVerzeichnisOrig & "\DTag" & Format(j, "000") & ".zef", sVerzeichnisNeu & "\DTag" & Format(j, "000") & ".zef", True)
            Next
            Cursor = Cursors.Default

          Catch ex As Exception
            ' On a copy failure the text box is put back, so the data folder is not switched and
            ' nothing is deleted. Files already copied stay in the new folder.
            MessageBox.Show("Beim Kopieren sind Fehler aufgetreten! Die Daten konnten nicht kopiert werden.", "Fehler")
            einstellungenDatenSpeichern.Text = Config.sDatenDir
            Cursor = Cursors.Default
            Exit Select
          End Try
          ' This line is reached only when every copy succeeded, because the Catch leaves the
          ' Select with Exit Select.
          einstellungenProgressBar.Value = 0

          ' The data folder is switched only after a complete copy. sPfadDaten is built from
          ' dDatum's year, not from sJahrNow, and the config and backup are written against this
          ' new path.
          Config.sDatenDir = einstellungenDatenSpeichern.Text
          sPfadDaten = Config.sDatenDir & "\DZeit" & dDatum.Date.Year
          Call ZeitConfigSpeichern()
          Call ZeiterfassungBakfileSchreiben()
          Dim result As DialogResult = MessageBox.Show("Sollen die Daten im alten Ordner gelöscht werden?", "Daten verschieben", MessageBoxButtons.YesNo)
          If result = DialogResult.Yes Then
            Cursor = Cursors.WaitCursor
            ' Only the current year's folder under the old root is deleted, with everything inside
            ' it. Folders of other years are handled in the next step.
            My.Computer.FileSystem.DeleteDirectory(sVerzeichnisOrig, FileIO.DeleteDirectoryOption.DeleteAllContents)
            Cursor = Cursors.Default
          End If
          result = MessageBox.Show("Soll nach Daten anderer Jahre gesucht werden, um sie dann in den neuen Ordner zu verschieben? Nach Bestätigung bitte warten bis der Vorgang abgeschlossen ist.", _
          "Daten anderer Jahre verschieben", MessageBoxButtons.YesNo)
          If result = DialogResult.Yes Then
            Cursor = Cursors.WaitCursor
            einstellungenProgressBar.Maximum = 100
            einstellungenProgressBar.Step = 1
            ' Checks the 100 year folders from 2000 to 2099, one progress step each, which matches
            ' Maximum 100 with Step 1. Each existing DZeitYYYY under the old root is moved to the
            ' new root with overwrite on. If the old current-year folder was kept, it is found
            ' here too and moved over the copy made above.
            For j = 2000 To 2099
              einstellungenProgressBar.PerformStep()
              If My.Computer.FileSystem.DirectoryExists(sDatenVerzeichnis & "\DZeit" & Format(j, "0000")) Then
                My.Computer.FileSystem.MoveDirectory(sDatenVerzeichnis & "\DZeit" & Format(j, "0000"), Config.sDatenDir & "\DZeit" & Format(j, "0000"), True)
              End If
            Next
            Cursor = Cursors.Default
          End If
      End Select
    End If
    ' Uses the same separator-insensitive comparison. Only the DZeit folder for sJahr is moved,
    ' and only if it exists and the user agrees. Config.sBackupDir is set to the new text further
    ' down in every case.
    If Config.sBackupDir.Replace("\", "/") <> einstellungenBackupSpeichern.Text.Replace("\", "/") Then
      If My.Computer.FileSystem.DirectoryExists(Config.sBackupDir & "\DZeit" & sJahr) Then
        Dim result As DialogResult = MessageBox.Show("Sollen die Backupdaten in den neuen Ordner verschoben werden? Nach Bestätigung bitte warten bis der Vorgang abgeschlossen ist.", _
        "Neuer Backupordner", MessageBoxButtons.YesNo)
        If result = DialogResult.Yes Then
          Cursor = Cursors.WaitCursor
          My.Computer.FileSystem.MoveDirectory(Config.sBackupDir & "\DZeit" & sJahr, einstellungenBackupSpeichern.Text & "\DZeit" & sJahr, True)
          Cursor = Cursors.Default
        End If
      End If
    End If

    Call CheckKatLesen()
    ' This is written on every save. If the move was declined or failed, the text box has already
    ' been put back to the old folder.
    Config.sDatenDir = einstellungenDatenSpeichern.Text
    Config.sBackupDir = einstellungenBackupSpeichern.Text
    ' The new zoom is stored at once, but the message tells the user it takes effect only after a
    ' restart. No message is shown when the value is unchanged.
    If Config.sFormZoom <> einstellungenZoomProzent.Value Then
      MessageBox.Show("Änderungen der Fenstergrösse werden erst nach dem Neustart des Programms übernommen!", "Fenstergrösse")
      Config.sFormZoom = einstellungenZoomProzent.Value
    End If
    ' Contrast is kept as the string "1" or "0". Load treats only "1" as checked.
    If einstellungenKontrastCheckBox.Checked = True Then
      Config.sKontrast = "1"
    Else
      Config.sKontrast = "0"
    End If
    ' Config is saved before KontrastEinstellung runs. The four calls after the cursor change form
    ' the same save-and-recompute sequence that FormClosed runs when it writes defaults.
    Call ZeitConfigSpeichern()
    Call KontrastEinstellung()
    Cursor = Cursors.WaitCursor
    Call ZEinstellungenSpeichern()
    Call JahresDatenUpdaten()
    Call AuswertungRechnen()
    Call AuswertungSpeichern()
    ' The overview's date is moved forward to the start date only if it lies before it. A later
    ' date is kept.
    If einstellungenStartDatumPicker.Value > My.Forms.Ubersicht.ubersichtDateTimePicker.Value Then
      My.Forms.Ubersicht.ubersichtDateTimePicker.Value = einstellungenStartDatumPicker.Value
    End If
    Call UbersichtLesenAnzeigen()
    Cursor = Cursors.Default
    ' Closing raises FormClosed, which re-reads the settings just saved from sPfadDaten.
    Me.Close()
  End Sub

  ''' <summary>
  ''' The same pattern repeats for main category fields 1 to 11: colour the field, store its number
  ''' in the shared iHKIndex, then call the two subcategory routines. The index is set first, so
  ''' those calls see the newly focused field.
  ''' </summary>
  Private Sub einstellungenKatEingabe_1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_1.GotFocus
    Call EinstellungenEingabeFarbe(1)
    iHKIndex = 1
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  ''' <summary>
  ''' A name reaches sKategorieNamen only when focus leaves its field. The array index equals the
  ''' field number, 1 to 11.
  ''' </summary>
  Private Sub einstellungenKatEingabe_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_1.LostFocus
    sKategorieNamen(1) = einstellungenKatEingabe_1.Text
  End Sub

  Private Sub einstellungenKatEingabe_2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_2.GotFocus
    Call EinstellungenEingabeFarbe(2)
    iHKIndex = 2
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_2.LostFocus
    sKategorieNamen(2) = einstellungenKatEingabe_2.Text
  End Sub

  Private Sub einstellungenKatEingabe_3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_3.GotFocus
    Call EinstellungenEingabeFarbe(3)
    iHKIndex = 3
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_3.LostFocus
    sKategorieNamen(3) = einstellungenKatEingabe_3.Text
  End Sub

  Private Sub einstellungenKatEingabe_4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_4.GotFocus
    Call EinstellungenEingabeFarbe(4)
    iHKIndex = 4
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_4.LostFocus
    sKategorieNamen(4) = einstellungenKatEingabe_4.Text
  End Sub

  Private Sub einstellungenKatEingabe_5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_5.GotFocus
    Call EinstellungenEingabeFarbe(5)
    iHKIndex = 5
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_5.LostFocus
    sKategorieNamen(5) = einstellungenKatEingabe_5.Text
  End Sub

  Private Sub einstellungenKatEingabe_6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_6.GotFocus
    Call EinstellungenEingabeFarbe(6)
    iHKIndex = 6
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_6.LostFocus
    sKategorieNamen(6) = einstellungenKatEingabe_6.Text
  End Sub

  Private Sub einstellungenKatEingabe_7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_7.GotFocus
    Call EinstellungenEingabeFarbe(7)
    iHKIndex = 7
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_7.LostFocus
    sKategorieNamen(7) = einstellungenKatEingabe_7.Text
  End Sub

  Private Sub einstellungenKatEingabe_8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_8.GotFocus
    Call EinstellungenEingabeFarbe(8)
    iHKIndex = 8
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_8.LostFocus
    sKategorieNamen(8) = einstellungenKatEingabe_8.Text
  End Sub

  Private Sub einstellungenKatEingabe_9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_9.GotFocus
    Call EinstellungenEingabeFarbe(9)
    iHKIndex = 9
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_9_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_9.LostFocus
    sKategorieNamen(9) = einstellungenKatEingabe_9.Text
  End Sub

  Private Sub einstellungenKatEingabe_10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_10.GotFocus
    Call EinstellungenEingabeFarbe(10)
    iHKIndex = 10
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_10.LostFocus
    sKategorieNamen(10) = einstellungenKatEingabe_10.Text
  End Sub

  Private Sub einstellungenKatEingabe_11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_11.GotFocus
    Call EinstellungenEingabeFarbe(11)
    iHKIndex = 11
    Call UKatEingabeEnable()
    Call EinstellungenUKatAnzeigen()
  End Sub
  Private Sub einstellungenKatEingabe_11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenKatEingabe_11.LostFocus
    sKategorieNamen(11) = einstellungenKatEingabe_11.Text
  End Sub

  ''' <summary>
  ''' Subcategory fields 1 to 8 share the same two routines and pass no index, so the routines do
  ''' not learn which of the eight fields raised the event.
  ''' </summary>
  Private Sub einstellungenUKatEingabe_1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_1.GotFocus
    Call UKatEingabeEnable()
  End Sub
  Private Sub einstellungenUKatEingabe_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_1.LostFocus
    Call UKatnamenEingabeArraySchreiben()
  End Sub

  Private Sub einstellungenUKatEingabe_2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_2.GotFocus
    Call UKatEingabeEnable()
  End Sub
  Private Sub einstellungenUKatEingabe_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_2.LostFocus
    Call UKatnamenEingabeArraySchreiben()
  End Sub

  Private Sub einstellungenUKatEingabe_3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_3.GotFocus
    Call UKatEingabeEnable()
  End Sub
  Private Sub einstellungenUKatEingabe_3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_3.LostFocus
    Call UKatnamenEingabeArraySchreiben()
  End Sub

  Private Sub einstellungenUKatEingabe_4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_4.GotFocus
    Call UKatEingabeEnable()
  End Sub
  Private Sub einstellungenUKatEingabe_4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_4.LostFocus
    Call UKatnamenEingabeArraySchreiben()
  End Sub

  Private Sub einstellungenUKatEingabe_5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_5.GotFocus
    Call UKatEingabeEnable()
  End Sub
  Private Sub einstellungenUKatEingabe_5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_5.LostFocus
    Call UKatnamenEingabeArraySchreiben()
  End Sub

  Private Sub einstellungenUKatEingabe_6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_6.GotFocus
    Call UKatEingabeEnable()
  End Sub
  Private Sub einstellungenUKatEingabe_6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_6.LostFocus
    Call UKatnamenEingabeArraySchreiben()
  End Sub

  Private Sub einstellungenUKatEingabe_7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_7.GotFocus
    Call UKatEingabeEnable()
  End Sub
  Private Sub einstellungenUKatEingabe_7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_7.LostFocus
    Call UKatnamenEingabeArraySchreiben()
  End Sub

  Private Sub einstellungenUKatEingabe_8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_8.GotFocus
    Call UKatEingabeEnable()
  End Sub
  Private Sub einstellungenUKatEingabe_8_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles einstellungenUKatEingabe_8.LostFocus
    Call UKatnamenEingabeArraySchreiben()
  End Sub

  ''' <summary>
  ''' Runs on every close, whether after Save or without saving, so bStartCode is cleared either
  ''' way.
  ''' </summary>
  Private Sub Einstellungen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    Dim i As Integer = 0

    bStartCode = False

    ' An empty start date after the re-read means no stored settings. Defaults are then written:
    ' target times "0000" for slots 1 to 7 (slot 0 is left as it is), 1 January of sJahr as the
    ' start date, and zero start overtime. The same save-and-recompute sequence follows.
    Call ZEinstellungenLesen(sPfadDaten)
    If sStartDatum = "" Then
      For i = 1 To 7
        sTagSollZeit(i) = "0000"
      Next
      sStartDatum = "01.01." & sJahr
      sStartUberzeit = "00000"
      Call ZEinstellungenSpeichern()
      Call JahresDatenUpdaten()
      Call AuswertungRechnen()
      Call AuswertungSpeichern()
      Call UbersichtLesenAnzeigen()
    End If
  End Sub
#End Region
#Region "Subs und Funktionen"
  ''' <summary>
  ''' Copies stored settings into the controls. The controls keep these values until Save writes
  ''' them back or the form closes.
  ''' </summary>
  Private Sub Einstellungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim i As Integer = 0
    Dim zeiten As String = Nothing

    Me.Text = "Einstellungen " & sJahr
    Label16.Text = sCopyRight
    einstllungenVersion.Text = sVersion
    einstellungenProgressBar.Value = 0
    ' Importing, new data, the start date and the editor are enabled only when dDatum's year
    ' equals the current calendar year. Both years are compared as four-digit strings.
    If Format(Now.Year, "0000") <> Format(dDatum.Year, "0000") Then
      einstellungenDatenImportButton.Enabled = False
      einstellungenDatenNeuButton.Enabled = False
      einstellungenStartDatumPicker.Enabled = False
      einstellungenDatenEditor.Enabled = False
    Else
      einstellungenDatenImportButton.Enabled = True
      einstellungenDatenNeuButton.Enabled = True
      einstellungenStartDatumPicker.Enabled = True
      einstellungenDatenEditor.Enabled = True
    End If
    ' A set bStartCode disables the editor and the new-data button even in the current year,
    ' overriding the rule above.
    If bStartCode = True Then
      einstellungenDatenEditor.Enabled = False
      einstellungenDatenNeuButton.Enabled = False
    End If


    Call EinstellungenHKatAnzeigen()

    ' The subcategory fields start empty. Their content changes when a main category field gets
    ' focus and its handler calls EinstellungenUKatAnzeigen.
    einstellungenUKatEingabe_1.Text = ""
    einstellungenUKatEingabe_2.Text = ""
    einstellungenUKatEingabe_3.Text = ""
    einstellungenUKatEingabe_4.Text = ""
    einstellungenUKatEingabe_5.Text = ""
    einstellungenUKatEingabe_6.Text = ""
    einstellungenUKatEingabe_7.Text = ""
    einstellungenUKatEingabe_8.Text = ""

    ' zeiten starts as Nothing, which VB concatenates as an empty string. If all 11 names are
    ' empty or spaces, sPassivKonten is set to twelve "1" characters before CheckKatSetzen runs.
    For i = 1 To 11
      zeiten = zeiten & sKategorieNamen(i)
    Next
    If Len(Trim(zeiten)) = 0 Then sPassivKonten = "111111111111"
    Call CheckKatSetzen()
    Call EinstellungenSollzeitenAnzeigen()
    einstellungenDatenSpeichern.Text = Config.sDatenDir
    einstellungenBackupSpeichern.Text = Config.sBackupDir
    ' With no stored start date the picker shows today. Otherwise the dd.MM.yyyy string saved by
    ' the save button is parsed back.
    If sStartDatum = "" Then
      einstellungenStartDatumPicker.Value = Now
    Else
      einstellungenStartDatumPicker.Value = CDate(sStartDatum)
    End If
    ' Val returns 0 for an empty string, so a missing start overtime is shown the same way as
    ' zero.
    If Val(sStartUberzeit) = 0 Then
      einstellungenStartUberzeit.Text = AnzeigeFormat(0)
    Else
      einstellungenStartUberzeit.Text = AnzeigeFormat(Val(sStartUberzeit))
    End If
    einstellungenLizenz.Text = Config.sLizenzCode
    einstellungenZoomProzent.Value = Config.sFormZoom
    If Config.sKontrast = "1" Then
      einstellungenKontrastCheckBox.Checked = True
    Else
      einstellungenKontrastCheckBox.Checked = False
    End If
  End Sub

  ''' <summary>
  ''' Filters keys for the first target-time field only. It builds tmpText, the text as it would be
  ''' after the key, and checks the allowed characters plus the time range before letting the key
  ''' through.
  ''' </summary>
  Private Sub einstellungenStdEingabe_1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles einstellungenStdEingabe_1.KeyPress
    Dim zeichen As String
    Dim KeyAsc As Short = Asc(eventArgs.KeyChar)
    Dim KeyCode As Short
    Dim tmpText As String = Nothing
    Dim allowedChars As String = "1234567890:"


    ' The ASCII codes for "." (46) and "," (44) become ":" (58), so all three separators are
    ' treated as a colon.
    If KeyAsc = 46 Or KeyAsc = 44 Then KeyAsc = 58
    ' tmpText replaces any selection with the key. With the caret inside the text, "830" with the
    ' caret at 1 and ":" typed gives "8:30". The next two lines cover the caret at the start and
    ' at the end. For empty text both give the same result.
    If einstellungenStdEingabe_1.SelectionStart >= 1 And einstellungenStdEingabe_1.SelectionStart < Len(einstellungenStdEingabe_1.Text) Then tmpText = VB.Left(einstellungenStdEingabe_1.Text, einstellungenStdEingabe_1.SelectionStart) & Chr(KeyAsc) & VB.Right(einstellungenStdEingabe_1.Text, Len(einstellungenStdEingabe_1.Text) - einstellungenStdEingabe_1.SelectionStart - einstellungenStdEingabe_1.SelectionLength)
    If einstellungenStdEingabe_1.SelectionStart = 0 Then tmpText = Chr(KeyAsc) & VB.Right(einstellungenStdEingabe_1.Text, Len(einstellungenStdEingabe_1.Text) - einstellungenStdEingabe_1.SelectionStart - einstellungenStdEingabe_1.SelectionLength)
    If einstellungenStdEingabe_1.SelectionStart = Len(einstellungenStdEingabe_1.Text) Then tmpText = einstellungenStdEingabe_1.Text & Chr(KeyAsc)
    ' Without a selection, a second colon is refused, and so is a digit after the colon once two
    ' digits follow it. For "8:30" the colon is at 2, and 4 characters plus the key exceed 2+2, so
    ' typing at the end is blocked. The total length is capped at five characters.
    If einstellungenStdEingabe_1.SelectedText = "" Then
      If InStr(einstellungenStdEingabe_1.Text, ":") <> 0 Then allowedChars = "1234567890"
      If InStr(einstellungenStdEingabe_1.Text, ":") > 0 Then
        If Len(einstellungenStdEingabe_1.Text & Chr(KeyAsc)) > InStr(einstellungenStdEingabe_1.Text, ":") + 2 Then 'nach Doppelpunkt
          If einstellungenStdEingabe_1.SelectionStart >= InStr(einstellungenStdEingabe_1.Text, ":") Then allowedChars = ""
        End If
      End If
      If Len(einstellungenStdEingabe_1.Text & Chr(KeyAsc)) > 5 Then allowedChars = "" 'grösser 9999:99 als 6 Zeichen
    Else
      ' A selection that contains the colon may be overwritten with a colon or a digit. A
      ' selection of exactly ":" can only be replaced by another colon.
      If InStr(einstellungenStdEingabe_1.SelectedText, ":") > 0 Then
        allowedChars = "1234567890:"
      Else
        allowedChars = "1234567890"
      End If
      If einstellungenStdEingabe_1.SelectedText = ":" Then allowedChars = ":"
    End If

    ' KeyCode 1 marks a range failure, which shows a message instead of a beep. Values above 2400
    ' fail, and so does a value whose last two digits exceed 59. For example, 875/100 leaves 0.75,
    ' above 0.599, so it fails, while 859 leaves 0.59 and passes.
    If (AnzeigeVal(tmpText) > 2400) Then
      allowedChars = ""
      KeyCode = 1
    End If
    If (AnzeigeVal(tmpText) / 100 - Int(AnzeigeVal(tmpText) / 100)) > 0.599 Then
      allowedChars = ""
      KeyCode = 1
    End If
    zeichen = Chr(KeyAsc)
    ' Backspace and the other control keys (such as the editing shortcuts) always pass, even when
    ' the value is out of range, so a bad entry can still be shortened.
    If InStr(allowedChars, zeichen) <> 0 Or KeyAsc < 32 Then
    Else
      ' A range failure shows the would-be text in an error box. Any other refused character only
      ' beeps. In both cases KeyAsc becomes 0.
      If KeyCode = 1 Then
        ' The character is not in the allowed character list.
        KeyCode = MsgBox("Die Stundenzahl '" & tmpText & "' ist ungültig!", MsgBoxStyle.Critical, "Fehler bei der Eingabe")
      Else
        Call Beep()
      End If
      KeyAsc = 0
    End If
    ' Writing KeyChar back means an accepted "." or "," is inserted as ":". A refused key is also
    ' marked Handled, so nothing is inserted.
    eventArgs.KeyChar = Chr(KeyAsc)

    If KeyAsc = 0 Then
      eventArgs.Handled = True
    End If
  End Sub
#End Region

End Class
End Namespace
