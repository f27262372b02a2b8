''' <summary>
''' Sets the program up for a test: a fresh data folder, no open form, demo state; and a user made
''' with the program's own database functions, remembered in the INI as the last user.
''' </summary>
Public Module Programm
    Private vorher As String

    Friend Function Formulare() As My.MyProject.MyForms
        Return Hole(Function() My.MyProject.Forms)
    End Function

    Public Function Neu() As String
        Dim ordner = Path.Combine(Path.GetTempPath(), "az-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ordner)
        UI.Run(Sub()
                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                       f.Dispose()
                   Next
                   AppPath = Path.Combine(ordner, "Arbeitszeiterfassung")
                   Directory.CreateDirectory(AppPath)
                   iniFile = Path.Combine(AppPath, "Arbeitszeiterfassung.ini")
                   sqliteUserDatei = ""
                   letzterBenutzerDatei = ""
                   prgDemo = True
                   My.MySettings.Default.backgroundColor = Drawing.Color.FromArgb(224, 224, 224)
                   Kopf = New dbKopf
               End Sub)
        Try
            If vorher IsNot Nothing Then Directory.Delete(vorher, True)
        Catch ex As IOException
        End Try
        vorher = ordner
        UI.Meldungen.Clear()
        UI.Antwort = DialogResult.Yes
        UI.Dialog = Nothing
        Return AppPath
    End Function

    ''' <summary>User with 8 h Monday to Friday, flexible pause (6/9 h, 30/45 min), start date and
    ''' saldo as given; written like Form_Neuer_User does and opened by the main form's start.</summary>
    Public Function MitBenutzer(start As Date, Optional startSaldo As Integer = 0, Optional sonntag As Integer = 0) As String
        Dim datei = AppPath & "\Test.db3"            ' joined as the program does
        Dim k As New dbKopf With {.Benutzername = "Test", .Startsaldo = startSaldo, .Startdatum = DateTimeToUnix(start.Date),
            .ArbeitsTage = 31, .Wochenarbeitszeit = 2400, .Pausenmodel = 1, .PauseFix = 30, .ZeitOhnePause = 6,
            .ZeitKurzePause = 9, .ZeitLangePause = 9, .DauerKurzePause = 30, .DauerLangePause = 45}
        k.StundenAmTag = {0, 480, 480, 480, 480, 480, 0, sonntag}
        create_sqLite_Database(datei)
        create_versionTable(datei, datenbankVersion)
        Kopf_create_table(datei)
        Kopf_write_table(datei, k)
        Saldo_create_table(datei, k.Startdatum, k.Startsaldo)
        Tag_create_table(datei)
        Dim ini As New INIDatei
        ini.WertSchreiben(iniFile, "User", "letzter Benutzer", "Test.db3")
        UI.Run(Sub() Formulare.Form_Hauptmenue.Show())
        Return datei
    End Function

    ''' <summary>One value from the user's database; datum is bound as @datum.</summary>
    Public Function Wert(datei As String, sql As String, Optional datum As Object = Nothing) As Object
        Using conn As New System.Data.SQLite.SQLiteConnection("Data Source=" & datei & ";")
            conn.Open()
            Using cmd = conn.CreateCommand()
                cmd.CommandText = sql
                If datum IsNot Nothing Then cmd.Parameters.AddWithValue("@datum", datum)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
