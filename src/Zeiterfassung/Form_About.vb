Namespace Zeiterfassung
''' <summary>
''' Zeigt Programm, Version und Lizenzstand; beim Schließen kommt das Hauptmenü wieder.
''' </summary>
Public Class Form_About

    ''' <summary>
    ''' Runs on every activation, not only at load, so the background color, the texts and the
    ''' licence state shown are re-read from the current settings and globals each time the window
    ''' comes to the front.
    ''' </summary>
    Private Sub Form_About_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.BackColor = My.Settings.backgroundColor
        lbl_Programm.Text = My.Application.Info.Title
        lbl_Version.Text = "Version " & programVersion
        lbl_Copyright.Text = My.Application.Info.Copyright
        If prgDemo Then
            lbl_Lizenz.Text = "Demoversion: nicht freigeschaltet" & vbNewLine & "(es lassen sich keine Berichte ausdrucken)"
        Else
            lbl_Lizenz.Text = "Seriennummer " & prgSerial & vbNewLine & "freigeschaltet bis zum " & UnixToDateTime(prgValidDate)
        End If
    End Sub

    Private Sub cmd_ok_Click(sender As Object, e As EventArgs) Handles cmd_ok.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' FormClosed runs for the OK button and for the window's own close box alike, so the main menu
    ''' reappears either way.
    ''' </summary>
    Private Sub Form_About_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form_Hauptmenue.Show()
    End Sub
End Class
End Namespace
