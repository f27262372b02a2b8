' Job "Tagesdaten Editor" (ZeitEditor): raw day record edited, its consistency checks, "Tagesdaten löschen".
Public Class ZeitEditorTests

    <Fact>
    Public Sub TagEditierenPruefenUndLoeschen()
        Select Case Programmlauf(Me)
            Case 1
                Eingerichtet()
                Dim e = My.Forms.Einstellungen
                e.Show()
                Assert.Equal({"Dateneditor starten", "Zeiterfassung Tagesdateneditor"},
                             Antworten(Sub() e.einstellungenDatenEditor.PerformClick(), DialogResult.Yes))
                Dim tag = sPfadDaten & "/DTag" & Format(Now.DayOfYear, "000") & ".zef", vorher = File.ReadAllText(tag)
                Dim z = My.Forms.ZeitEditor
                z.Show()
                ' The target field holds four digits plus V or S.
                Assert.Matches("^0000[VS]$", z.editorTagesSollzeit.Text)
                z.editorKatZeit_0.Text = "0100"
                ' Sub-categories don't add up to the category, then the categories not to the day total.
                Assert.Equal({"Falsche Eingabe"}, Antworten(Sub() z.editorSchliessenButton.PerformClick()))
                z.editorUKat_0.Text = "00100"
                Assert.Equal({"Falsche Eingabe"}, Antworten(Sub() z.editorSchliessenButton.PerformClick()))
                ' The refused saves leave the day file unchanged.
                Assert.Equal(vorher, File.ReadAllText(tag))
                z.editorTotalTag.Text = "00100"
                z.editorUberzeit.Text = "00100"
                ' With total and overtime matching, Schliessen saves without a message and hides
                ' the editor.
                Assert.Empty(Antworten(Sub() z.editorSchliessenButton.PerformClick()))
                Assert.False(z.Visible)
                Dim zeilen = File.ReadAllLines(tag)
                Assert.Equal({"0010000100", "010000100" & New String("0"c, 40)}, {zeilen(3), zeilen(5)})
                z = My.Forms.ZeitEditor
                z.Show()
                Assert.Equal("0100", z.editorKatZeit_0.Text)
                ' Löschen, confirmed with Yes, zeroes the editor's fields, and the file changes
                ' only when Schliessen saves.
                Assert.Equal({"Tages Datensatz löschen"}, Antworten(Sub() z.editLoeschen.PerformClick(), DialogResult.Yes))
                Assert.Equal("0000", z.editorKatZeit_0.Text)
                Assert.Empty(Antworten(Sub() z.editorSchliessenButton.PerformClick()))
                Assert.Equal("0000000000", File.ReadAllLines(tag)(3))
        End Select
    End Sub

End Class
