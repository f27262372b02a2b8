' On load, the form shows the year in its caption, sets both date pickers to the same date, reads
' the year's days and fills in one month. Saving computes, stores and rereads the evaluation, then
' closes.
Namespace WindowsApplication1
Partial Public Class JahrUbersicht
    Inherits System.Windows.Forms.Form

    Public WithEvents jahrubersichtRechts As System.Windows.Forms.Button
    Public WithEvents jahrubersichtLinks As System.Windows.Forms.Button

    Private Sub JahrUbersicht_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim alTxt(12) As String

        Cursor = Cursors.WaitCursor
        Text = "Jahresübersicht freie Tage " & sJahr
        jahrubersichtStartdatum.Value = dDatum
        jahrubersichtEnddatum.Value = dDatum

        Me.Text = "Jahresübersicht " & sJahr

        Call JahrTageLesen()
        ' Runs after JahrTageLesen, so the month entry uses the freshly read days.
        Call JahrDatenEintrag(iMonat)

        Cursor = Cursors.Default
    End Sub
    Private Sub jahrubersichtSpeichernButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles jahrubersichtSpeichernButton.Click
        ' The evaluation is computed before it is stored, and the overview is reread before
        ' closing.
        Call AuswertungRechnen()
        Call AuswertungSpeichern()
        Call UbersichtLesenAnzeigen()
        Close()

    End Sub

End Class
End Namespace
