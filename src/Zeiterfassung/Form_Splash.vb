Namespace Zeiterfassung
''' <summary>
''' Splash form that, while loading, reads the server's version.ini for notices and a newer version,
''' can download and start an updater, and finally opens the main menu through Timer1.
''' </summary>
Public Class Form_Splash

    ''' <summary>
    ''' Reads values from the local version.ini. Load sets it to Nothing once the messages are
    ''' handled, so it must not be used after that point.
    ''' </summary>
    Private Ini As New INIDatei
    ''' <summary>
    ''' Base URL for version.ini and the new program file, assigned in Load before any download.
    ''' </summary>
    Private ServerPath As String
    ''' <summary>
    ''' Base URL for the updater executable that call_update downloads.
    ''' </summary>
    Private UpdatePath As String

    ''' <summary>
    ''' Runs the whole startup check in order. Every early exit enables Timer1, so the main menu
    ''' still opens.
    ''' </summary>
    Private Sub Form_Splash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' With no title set, the assembly name without its extension is shown instead.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        'Dokumentformat bearbeiten. Beachten Sie die Informationen, die Sie auf der Seite mit den Anwendungseigenschaften des Projekts bereitstellen.
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Revision)

        Copyright.Text = My.Application.Info.Copyright

        ' AppPath is the per-user folder for all downloaded and written files below. It is created
        ' if missing, so the downloads and the update.ini write have a target.
        AppPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Arbeitszeiterfassung"
        PrgPath = Application.StartupPath
        If System.IO.Directory.Exists(AppPath) = False Then
            System.IO.Directory.CreateDirectory(AppPath)
        End If

        ' Points iniFile at the settings file inside AppPath.
        iniFile = AppPath & "\Arbeitszeiterfassung.ini"

        ServerPath = "http://az-counter.example/"
        UpdatePath = "http://update.example/"

        ' ************************
        ' eigentliche Prüfroutine
        ' ************************

        Dim pvw As String                   ' Version vom Web
        Dim pvl As String ' Version lokal

        ' Pads each part of the local version to three digits, e.g. 1.2.15 becomes "001.002.015".
        pvl = String.Format("{0:000}.{1:000}.{2:000}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Revision)
        ' vorher Formularinhalt ausgeben
        Me.Show()
        ' Load runs on the UI thread. Show plus DoEvents paints the splash before the blocking
        ' checks, and each status change calls Refresh for the same reason.
        Application.DoEvents()
        lbl_Status.Text = "prüfe Internetverbindung"
        lbl_Status.Refresh()

        Dim verdat As String = AppPath & "\version.ini"

        ' A fresh version.ini is downloaded unless the "nodl" marker file exists and version.ini
        ' is already present. Any old copy is deleted first, so a failed download cannot leave
        ' stale data.
        If My.Computer.FileSystem.FileExists(AppPath & "\nodl") = False Or My.Computer.FileSystem.FileExists(verdat) = False Then
            If My.Computer.FileSystem.FileExists(verdat) = True Then
                My.Computer.FileSystem.DeleteFile(verdat)             ' alte Versionsdatei löschen, wenn vorhanden
            End If

            Dim success As Boolean = False
            lbl_Status.Text = "prüfe Version im Web"
            lbl_Status.Refresh()
            ' Nothing as the last argument downloads without a progress bar, unlike the program
            ' and updater downloads.
            success = DownloadItem(ServerPath & "version.ini", "version.ini", AppPath & "\", Nothing)
            ' Without version.ini nothing else can be checked, so only the timer is started to
            ' open the main menu.
            If success = False Then
                lbl_Status.Text = "keine Internetverbindung"
                lbl_Status.Refresh()
                Timer1.Enabled = True
                Return
            End If
        End If

        lbl_Status.Text = "prüfe Meldungen"
        lbl_Status.Refresh()
        ' aus der Datei version.ini die Version und Textdateien abrufen

        pvw = Ini.WertLesen(verdat, "net", "version", "", 1024)

        ' The web version must have at least three dot-separated numeric parts, e.g. "2.4.1".
        ' Otherwise the messages and the update check are skipped.
        Dim pvw_ = Split(pvw, ".")                                      ' Web Versionsnummer gesplittet 
        If pvw_.Length < 3 OrElse Not (IsNumeric(pvw_(0)) AndAlso IsNumeric(pvw_(1)) AndAlso IsNumeric(pvw_(2))) Then
            lbl_Status.Text = "starte Hauptprogramm"
            lbl_Status.Refresh()
            Timer1.Enabled = True
            Return
        End If
        ' CInt drops leading zeros for display, so "02.04.01" is shown as 2.4.1.
        VersionWeb.Text = String.Format("Version im Web {0}.{1}.{2}", CInt(pvw_(0)), CInt(pvw_(1)), CInt(pvw_(2)))

        '*******************+
        ' Meldungen verarbeiten
        '***********************

        Dim pmax As Integer
        ' pmsg holds how many pmsgN notices are shown on every start. Val gives 0 for a missing or
        ' non-numeric value, and then the loop does not run.
        pmax = Val(Ini.WertLesen(verdat, "net", "pmsg", "", 1024))
        For i = 1 To pmax
            MsgBox(Ini.WertLesen(verdat, "net", "pmsg" & i, "", 1024), vbInformation, "Info")
        Next

        Dim cmax As Integer
        ' emsgN notices are shown once per change. The registry value emsgN is compared with
        ' emsgnrN from the INI. Example: registry "5" and INI "6" means "6" is stored and the
        ' notice shown, and later starts stay silent until emsgnrN changes again.
        cmax = Val(Ini.WertLesen(verdat, "net", "emsg", "", 1024))
        Dim emsgs As String = ""
        For i = 1 To cmax
            emsgs = ""
            emsgs = Registry_Wert_lesen("HKCU", "Software\azcounter", "emsg" & i)
            Select Case emsgs
                ' The empty case means the value already matches, so the notice was shown before
                ' and nothing happens.
                Case Ini.WertLesen(verdat, "net", "emsgnr" & i, "", 1024)
                Case Else
                    Registry_Wert_schreiben("HKCU", "software\azcounter", "emsg" & i, Ini.WertLesen(verdat, "net", "emsgnr" & i, "", 1024))
                    MsgBox(Ini.WertLesen(verdat, "net", "emsg" & i, "", 1024), vbInformation, "Info")
            End Select

        Next

        ' Ini On / Off
        Ini = Nothing

        '*************************
        ' Versionsdatei für lokale Kontrolle löschen und neu aufbauen für tägliche Prüfung
        '********************************************************************************

        If My.Computer.FileSystem.FileExists(AppPath & "\nodl") = False Then
            ' Without the nodl marker, version.ini is deleted after use, so the next start
            ' downloads it again.
            If My.Computer.FileSystem.FileExists(verdat) = True Then
                My.Computer.FileSystem.DeleteFile(verdat)             ' alte Versionsdatei löschen, wenn vorhanden
            End If
        End If

        lbl_Status.Text = "vergleiche Versionen"
        lbl_Status.Refresh()
        ' **********************
        ' Update durchführen
        ' **********************
        If pvw > pvl Then
            Dim result As Integer = MsgBox("Auf dem WebServer liegt eine neuere Programmversion bereit." & vbCrLf & "Wollen sie die Datei herunterladen?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Info")
            Select Case result
                ' 6 is the Yes result of the dialog. Any other answer skips the update and
                ' continues normal startup.
                Case Is = 6
                    ProgressBar1.Visible = True
                    Dim idsuccess As Boolean = False                          ' Downloadvorgang erfolgreich ?
                    ' **** file "Zeiterfassung.exe" downloaden *****
                    idsuccess = DownloadItem(ServerPath & "Zeiterfassung.exe", "Zeiterfassung.ex", AppPath & "\", ProgressBar1)
                    ' ******************************************************
                    If idsuccess = False Then
                        ' If the program file cannot be downloaded, the main menu opens with the
                        ' current version.
                        Timer1.Enabled = True
                        Exit Sub
                    End If

                    ' The new program was saved as "Zeiterfassung.ex". call_update hands both
                    ' names to the updater through update.ini and ends the application once it
                    ' reaches its start step.
                    call_update("Zeiterfassung.ex", "Zeiterfassung.exe", pvl, pvw)

            End Select
        End If

        '*********************
        ' alte update.exe Datei löschen, wenn vorhanden
        '*********************

        If My.Computer.FileSystem.FileExists(AppPath & "\Update.exe") = True Then       ' check update.exe exist
            ' Reached only when no update was started in this run.
            My.Computer.FileSystem.DeleteFile(AppPath & "\Update.exe")  ' alte update.exe löschen
        End If

        ' start hauptform
        lbl_Status.Text = "starte Hauptprogramm"
        lbl_Status.Refresh()
        ' The main menu opens on the timer's tick, not here.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Downloads the updater, writes update.ini for it, starts it with AppPath as argument and ends
    ''' the application. If the updater download fails, it returns and Load continues to the main
    ''' menu.
    ''' </summary>
    Private Sub call_update(neueDatei As String, alteDatei As String, pvl As String, pvw As String)
        '************************************************
        '
        ' Würde das Update aufrufen
        '
        '*************************************************

        If My.Computer.FileSystem.FileExists(AppPath & "\Update.exe") = True Then       ' check update.exe exist
            My.Computer.FileSystem.DeleteFile(AppPath & "\Update.exe")  ' alte update.exe löschen
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim success As Boolean = False

        '**********************************************
        ' Updater downloaden und aufrufen
        '**********************************************

        success = DownloadItem(UpdatePath & "Update.exe", "Update.exe", AppPath & "\", ProgressBar1)         'update.exe downloaden
        If success = False Then
            Exit Sub
        End If

        ' update.ini schreiben
        If My.Computer.FileSystem.FileExists(AppPath & "\update.ini") = True Then       ' check update.ini exist
            My.Computer.FileSystem.DeleteFile(AppPath & "\update.ini")  ' alte update.ini löschen
        End If

        ' Overwrites update.ini with an [update] section holding quoted paths, file names and both
        ' version strings.
        Dim inix As New IO.StreamWriter(AppPath & "\update.ini", False)
        inix.WriteLine("[update]")
        inix.WriteLine("AppPath= """ & AppPath & """")
        inix.WriteLine("PrgPath= """ & PrgPath & """")
        inix.WriteLine("alteDatei= """ & alteDatei & """")
        inix.WriteLine("neueDatei= """ & neueDatei & """")
        inix.WriteLine("alteVersion= """ & pvl & """")
        inix.WriteLine("neueVersion= """ & pvw & """")
        inix.WriteLine("mailUrl= ""http:\\www.mailer.example/MAIL_PATH_PLACEHOLDER/mail.html""")

        ' Closing flushes update.ini to disk before the updater starts.
        inix.Close()

        ' Update starten
        Dim ts As New TimeSpan(0, 0, 2)
        ' Blocks the UI thread for two seconds before starting the updater.
        Threading.Thread.Sleep(ts)

        Try
            If My.Computer.FileSystem.FileExists(AppPath & "\Update.exe") = True Then               ' check update.exe exist
                Dim pfad As String = AppPath
                Dim anzeigen As String = System.IO.Path.Combine(AppPath, "Update.exe")
                ' AppPath is passed as the updater's command line, and the working directory
                ' becomes the folder holding Update.exe.
                Dim p As ProcessStartInfo = New ProcessStartInfo(anzeigen, pfad)
                p.WorkingDirectory = System.IO.Path.GetDirectoryName(p.FileName)
                p.WindowStyle = ProcessWindowStyle.Normal
                ' After this, End terminates the whole application, even when Update.exe was not
                ' found and nothing was started.
                Process.Start(p)
            End If
            End                                                     ' Programm verlassen
        Catch err As System.Exception
            ' If the start throws, the user is told to start Update.exe by hand, and the
            ' application ends as well.
            MsgBox("Update nicht erfolgreich." & vbCrLf & "Konnte die Datei " & AppPath & "\Update.exe nicht starten." & vbCrLf & "Vermutlich liegt der Fehler im Dateipfad." & vbCrLf & vbCrLf & "Bitte die Datei suchen und manuell starten.", MsgBoxStyle.Information, "Hinweis")
            End
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the tick run only once. The splash is hidden, not
        ' closed.
        Timer1.Enabled = False
        Me.Hide()
        My.Forms.Form_Hauptmenue.Show()
    End Sub
End Class
End Namespace
