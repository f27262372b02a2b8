' Copies a chosen folder of time-tracking data for the current year into the program's data folder
' for that year. The browse handler checks the picked folder, and the OK handler checks the typed
' path again before copying. Files are staged in a temporary folder first, and only then is the
' staged folder copied over the target. The shared sImportPfad holds the current source path; Load
' sets it to the backup folder, and the handlers reset or overwrite it.
Namespace WindowsApplication1
Public Class Import

    Private Sub importDurchsuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importDurchsuchen.Click
        'Speicherort für zu übernehmende Daten wählen
        FolderBrowserDialog1.Description = "Übernehmen von Zeiterfassungsdaten"
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' Compares only the last nine characters, so the folder's own name must end in "DZeit"
            ' plus the current year string; a rejected choice puts the dialog back to the previous
            ' source path.
            If Not Strings.Right(FolderBrowserDialog1.SelectedPath, 9) = "DZeit" + sJahrNow Then
                MessageBox.Show("Es können nur Daten des aktuellen Jahrs und Datenformats übernommen werden!", "Falscher Dateiordner")
                FolderBrowserDialog1.SelectedPath = sImportPfad
                Exit Sub
            End If

            ' Backslashes become forward slashes on both sides, so mixed separators still compare
            ' equal; the comparison stays case-sensitive.
            If FolderBrowserDialog1.SelectedPath.Replace("\", "/") = (Config.sDatenDir + "\DZeit" + sJahrNow).Replace("\", "/") Then
                MessageBox.Show("Quell- und Zielordner sind identisch - übertragen unmöglich!", "Falscher Dateiordner")
                FolderBrowserDialog1.SelectedPath = sImportPfad
                Exit Sub
            End If

            importDatenPfadEingabe.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub importierenOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importierenOK.Click
        Dim iTag As Integer = 0
        Dim sDatenDirZiel As String = Config.sDatenDir + "\DZeit" + sJahrNow
        ' A random name under the system temp path gives each click its own staging folder.
        Dim sZwischenDir As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), System.IO.Path.GetRandomFileName())

        importierenProgressBar.Maximum = 367
        importierenProgressBar.Step = 1

        sImportPfad = importDatenPfadEingabe.Text

        ' The text box can be edited by hand, so the browse check is repeated here.
        If Not Strings.Right(sImportPfad, 9) = "DZeit" + sJahrNow Then
            MessageBox.Show("Es können nur Daten des aktuellen Jahrs und Datenformats übernommen werden!", "Falscher Dateiordner")
            Exit Sub
        End If

        Try
            If My.Computer.FileSystem.DirectoryExists(sImportPfad) Then

                My.Computer.FileSystem.CreateDirectory(sZwischenDir)
                My.Computer.FileSystem.CopyFile(sImportPfad + "\ZEinstellungen.zef", sZwischenDir + "\ZEinstellungen.zef", True)
                My.Computer.FileSystem.CopyFile(sImportPfad + "\Auswertung.zef", sZwischenDir + "\Auswertung.zef", True)

                ' All files are first read into a temporary folder. A missing or unreadable
                ' day file throws into the Catch before any target file is overwritten.
                For iTag = 1 To iMaxTage
                    'Daten kopieren
                    importierenProgressBar.PerformStep()
                    My.Computer.FileSystem.CopyFile(sImportPfad + "\DTag" + Format(iTag, "000") + ".zef",
                                                    sZwischenDir + "\DTag" + Format(iTag, "000") + ".zef", True)

                Next iTag
                ' With overwrite set, staged files replace same-named files in the target, and
                ' target files absent from the source are kept.
                My.Computer.FileSystem.CopyDirectory(sZwischenDir, sDatenDirZiel, True)
            Else
                MessageBox.Show("Datenordner nicht gefunden!", "Fehler")
                ' When the folder is missing, the source path is reset to the backup folder for
                ' the current year.
                sImportPfad = Config.sBackupDir + "\DZeit" + sJahrNow
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show("Daten im gewählten Ordner konnten nicht übernommen werden!" + vbCrLf + ex.Message, "Fehler")
            Exit Sub
        Finally
            ' Finally also runs after the Exit Sub in the Else and Catch branches, so the staging
            ' folder is removed on success, failure and a missing source.
            If My.Computer.FileSystem.DirectoryExists(sZwischenDir) Then
                My.Computer.FileSystem.DeleteDirectory(sZwischenDir, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
        End Try


        importierenProgressBar.Value = 0
        ' Reached only after a successful copy, because each failure path exits first.
        UbersichtLesenAnzeigen()
        Einstellungen.Close()
        Me.Close()
    End Sub

    Private Sub importierenAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importierenAbbrechen.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Import_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sImportPfad = Config.sBackupDir + "\DZeit" + sJahrNow
        importDatenPfadEingabe.Text = sImportPfad
    End Sub
End Class
End Namespace
