' A settings form where folder pickers fill the data and backup path boxes, and a cancel button
' drops the user's edits. Cancel clears bStartCode, then reloads the stored settings from
' sPfadDaten. If no start date comes back, it writes default values and saves them. It then runs
' the yearly update, evaluation and overview refresh in a fixed order and closes the form.
Namespace WindowsApplication1
Partial Public Class Einstellungen
    Inherits System.Windows.Forms.Form

    Public WithEvents einstellungenUKatEingabe_3 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenUKatEingabe_4 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenUKatEingabe_5 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenUKatEingabe_6 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenUKatEingabe_7 As System.Windows.Forms.TextBox
    Public WithEvents einstellungenUKatEingabe_8 As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents einstellungenStartUberzeit As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents einstellungenDatenImportButton As System.Windows.Forms.Button
    Public WithEvents einstellungenLizenz As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents einstllungenVersion As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents einstellungenDatenEditor As System.Windows.Forms.Button

    ''' <summary>
    ''' Lets the user pick the folder for the time-recording data. The chosen path goes into
    ''' einstellungenDatenSpeichern only when the dialog returns OK, so cancelling keeps the old
    ''' text.
    ''' </summary>
    Private Sub einstellungenPfadDatenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles einstellungenPfadDatenButton.Click
        FolderBrowserDialog1.Description = "Zeiterfassungsdaten speichern unter"
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            einstellungenDatenSpeichern.Text = FolderBrowserDialog1.SelectedPath
            einstellungenDatenSpeichern.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' Works like the data-folder picker and uses the same FolderBrowserDialog1. That is why its
    ''' Description is set again before each ShowDialog call.
    ''' </summary>
    Private Sub einstellungenPfadBackupButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles einstellungenPfadBackupButton.Click
        FolderBrowserDialog1.Description = "Datenbackup speichern unter"
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            einstellungenBackupSpeichern.Text = FolderBrowserDialog1.SelectedPath
            einstellungenBackupSpeichern.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' The form closes at the end whichever branch runs.
    ''' </summary>
    Private Sub einstellungenAbbruchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles einstellungenAbbruchButton.Click
        Dim j As Integer = Nothing
        bStartCode = False
        ZEinstellungenLesen(sPfadDaten)
        ' An empty start date after reading marks settings that were never set up, so defaults are
        ' created instead of just closing.
        If sStartDatum = "" Then
            j = 1
            ' Runs with j = 1 to 7 and fills all seven entries of sTagSollZeit.
            Do Until j > 7
                sTagSollZeit(j) = "0000"
                j = j + 1
            Loop

            sStartDatum = "01.01." + sJahr
            sStartUberzeit = "00000"
            ' Settings are saved first, and then the year data, evaluation and overview are
            ' rebuilt in this order.
            ZEinstellungenSpeichern()
            JahresDatenUpdaten()
            AuswertungRechnen()
            AuswertungSpeichern()
            UbersichtLesenAnzeigen()
        End If
        Me.Close()

    End Sub

End Class
End Namespace
