' Jobs of the overview (Ubersicht): first and second start, date navigation, categories, manual
' entry, sub-category day fields, day text and notes, stopwatch, Backup, Ende.
Public Class UbersichtTests

    <Fact>
    Public Sub ErsterUndZweiterStart()
        Dim jahr = Ordner() & "/Daten/Zeiterfassung/DZeit" & Now.Year
        ' Where the timer wrote while the licence notice was open and no folder was read yet.
        Dim falsch = "/DZeit" & Now.Year & "/Auswertung.zef", vorher = File.GetLastWriteTime(falsch)
        Select Case Programmlauf(Me, 2)
            Case 1
                Assert.Equal({"Lizenzierung"}, Antworten(AddressOf Starte))
                Assert.Equal({"Einstellungen " & Now.Year}, Antworten(Sub() My.Forms.Ubersicht.ubersichtEinstellungenButton.PerformClick()))
                Assert.True(File.Exists(Ordner() & "/ZeitSys/Zeiterfassung.con"))
                Assert.True(File.Exists(jahr & "/DTag" & Format(Now.DayOfYear, "000") & ".zef"))
                Assert.Equal(109, File.ReadAllLines(jahr & "/ZEinstellungen.zef").Length)
                Assert.Equal(vorher, File.GetLastWriteTime(falsch))
                My.Forms.Ubersicht.Close()
            Case 2
                Assert.Equal({"Lizenzierung"}, Antworten(AddressOf Starte))
                Assert.Equal("Testphase", My.Forms.Ubersicht.ubersichtLizenzName.Text)
        End Select
    End Sub

End Class
