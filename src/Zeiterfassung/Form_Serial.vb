' Lets the user test a license key and build an activation request, then return to the main menu.
' A request joins a fixed tag, the entered email and the machine signature with "~". It is
' encrypted with Modul_Crpyt.encrypt and shown through keyToHex. A key that is typed in goes
' through hexToKey into checkSerial, and on success the date in prgValidDate is shown.
Namespace Zeiterfassung
Public Class Form_Serial

    Private Sub cmd_test_key_Click(sender As Object, e As EventArgs) Handles cmd_test_key.Click
        ' Blank or whitespace-only input is ignored without a message, so checkSerial is never
        ' called on an empty key.
        If Trim(txt_Key.Text) = "" Then Exit Sub

        ' fehlerhafter Key
        If checkSerial(hexToKey(txt_Key.Text), True) = False Then
            MsgBox("Die Eingabe war fehlerhaft." +
                vbNewLine + "Das Programm ist nur eingeschränkt nutzbar." +
                vbNewLine + "(es lassen sich keine Berichte ausdrucken).", vbInformation, "Hinweis")
        Else
            MsgBox("Vielen Dank." +
                vbNewLine + "Das Programm ist nun bis zum " & UnixToDateTime(prgValidDate) & " freigeschaltet.", vbInformation, "Hinweis")
            ' Reuses the back button's handler, so a successful activation leaves the form exactly
            ' as pressing back does.
            cmd_zurueck_Click(sender, e)
        End If
    End Sub

    Private Sub cmd_zurueck_Click(sender As Object, e As EventArgs) Handles cmd_zurueck.Click
        ' Hide keeps the form instance alive, so the Activated handler resets its fields when the
        ' form is shown again.
        Me.Hide()
        Form_Hauptmenue.Show()
    End Sub

    Private Sub cmd_request_Click(sender As Object, e As EventArgs) Handles cmd_request.Click
        If Check_Email_Adress(txt_email.Text) = False Then
            MsgBox("Die eingegebene Emailadresse ist nicht gültig." +
                vbNewLine + "Bitte geben sie eine gültige Emailadresse ein.", vbCritical, "Warnung")
        Else
            ' The "~" separators give three fields in order: the fixed tag, the email, then the
            ' machine signature.
            Dim strRequest As String = "az-counter" & "~" & txt_email.Text & "~" & MachineSignature()

            strRequest = Modul_Crpyt.encrypt("ENCRYPTION_PASSWORD_PLACEHOLDER", strRequest)
            txt_request.Text = keyToHex(strRequest, True)

        End If

    End Sub


    Private Sub Form_Serial_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs on every activation, so the current colour setting is applied and old input is
        ' cleared each time the form reappears.
        Me.BackColor = My.Settings.backgroundColor
        txt_email.Text = ""
        txt_Key.Text = ""
        txt_request.Text = ""
    End Sub
End Class
End Namespace
