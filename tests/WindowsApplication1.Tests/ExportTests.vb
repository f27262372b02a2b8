' Job Export: refused while unlicensed (no key or a wrong one); the clipboard stays as it was.
Public Class ExportTests

    <Fact>
    Public Sub ExportOhneLizenzVerweigert()
        Select Case Programmlauf(Me)
            Case 1
                Dim u = Eingerichtet()
                Assert.Equal({Now.Year & " in die Zwischenablage übertragen"}, Antworten(Sub() u.ubersichtExportButton.PerformClick()))
                Clipboard.SetText("vorher")
                Dim x = My.Forms.Export
                x.Show()
                For Each schluessel In {"", "Max Muster-1234567890123456789"}
                    Config.sLizenzCode = schluessel
                    Assert.Equal({"Linzenzinformation Zeiterfassungsprogramm"}, Antworten(Sub() x.Command1.PerformClick()))
                Next
                Assert.True(x.Visible)
                Assert.Equal("vorher", Clipboard.GetText())
        End Select
    End Sub

End Class
