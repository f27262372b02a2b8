' Job "Daten holen" (Import): another DZeit<year> folder replaces the year's data.
Public Class ImportTests

    <Fact>
    Public Sub DatenAusBackupHolen()
        Select Case Programmlauf(Me)
            Case 1
                Dim u = Eingerichtet()
                ' The backup is taken, answered Yes, before the note is typed, so the backup
                ' folder holds today's day without that note.
                Antworten(Sub() u.ubersichtBackupButton.PerformClick(), DialogResult.Yes)
                Tippe(u.ubersichtTagesNotizen, "Nach dem Backup", u.ubersichtTagesNotizenSuchen)
                Dim i = My.Forms.Import
                i.Show()
                ' The form's proposed source is the current year's folder under Config.sBackupDir.
                Assert.Equal(Config.sBackupDir & "\DZeit" & Now.Year, i.importDatenPfadEingabe.Text)
                ' The program's own data folder, picked with "Durchsuchen", is refused.
                i.FolderBrowserDialog1.SelectedPath = Ordner() & "/Daten/Zeiterfassung/DZeit" & Now.Year
                Assert.Contains("Falscher Dateiordner", Antworten(Sub() i.importDurchsuchen.PerformClick()))
                ' After the refusal, the path box still holds the proposed folder.
                Assert.Equal(Config.sBackupDir & "\DZeit" & Now.Year, i.importDatenPfadEingabe.Text)
                i.importDatenPfadEingabe.Text = Ordner() & "/Daten/Zeiterfassung"
                ' Typing the parent of the program's own data folder and pressing OK is refused
                ' too, with exactly one message.
                Assert.Equal({"Falscher Dateiordner"}, Antworten(Sub() i.importierenOK.PerformClick()))
                i.importDatenPfadEingabe.Text = Ordner() & "/Daten/Backup/DZeit" & Now.Year
                ' A day file missing in the backup stops the import before any data is replaced.
                Dim fehlt = i.importDatenPfadEingabe.Text & "/DTag" & Format(iMaxTage, "000") & ".zef"
                File.Move(fehlt, fehlt & ".weg")
                Assert.Equal({"Fehler"}, Antworten(Sub() i.importierenOK.PerformClick()))
                Assert.Equal("Nach dem Backup", File.ReadAllLines(sPfadDaten & "/DTag" & Format(Now.DayOfYear, "000") & ".zef")(17))
                File.Move(fehlt & ".weg", fehlt)
                ' With the file back, the import runs without any message and closes the form.
                Assert.Empty(Antworten(Sub() i.importierenOK.PerformClick()))
                Assert.False(i.Visible)
                Assert.Equal("", u.ubersichtTagesNotizen.Text)
                Assert.Equal("", File.ReadAllLines(sPfadDaten & "/DTag" & Format(Now.DayOfYear, "000") & ".zef")(17))
        End Select
    End Sub

End Class
