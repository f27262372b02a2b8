' Job "Tagesnotizen suchen" (TagesNotizen): notes that hold the search text, copied to the clipboard.
Public Class TagesNotizenTests

    <Fact>
    Public Sub NotizenSuchenUndKopieren()
        Select Case Programmlauf(Me)
            Case 1
                Dim u = Eingerichtet()
                Tippe(u.ubersichtTagesNotizen, "Kunde Meier besucht", u.ubersichtTagesNotizenSuchen)
                u.ubersichtTagesNotizenSuchen.Text = "Huber"
                Dim t = My.Forms.TagesNotizen
                t.Show()
                ' The result is built from the overview's search field by the time Show returns,
                ' so the search text is set first.
                Assert.Equal("Keine Übereinstimmung mit «Huber» gefunden!", t.tagesnotizenAnzeige.Text)
                t.tagesnotizenZwischenablage.PerformClick()
                t.Close()
                ' Spaces around the search text still find the note.
                u.ubersichtTagesNotizenSuchen.Text = " Meier "
                t = My.Forms.TagesNotizen
                t.Show()
                ' Each hit is the date as dd.MM.yyyy, then the note, then an empty line.
                Dim treffer = Format(Now, "dd.MM.yyyy") & vbNewLine & "Kunde Meier besucht" & vbNewLine & vbNewLine
                Assert.Equal(treffer, t.tagesnotizenAnzeige.Text)
                t.tagesnotizenZwischenablage.PerformClick()
                Assert.Equal(treffer, Clipboard.GetText())
        End Select
    End Sub

End Class
