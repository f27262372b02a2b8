' Counts the number shown in lbl_zeit down by one each second and hides the form at zero.
Namespace Zeiterfassung
Public Class Form_Demo
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Relies on implicit conversion between the label text and a number.
        lbl_zeit.Text -= 1
        If lbl_zeit.Text = 0 Then
            Timer1.Enabled = False
            Me.Hide()
        End If
    End Sub

    Private Sub Form_Demo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Timer1.Interval = 1000
        Timer1.Enabled = True

    End Sub
End Class
End Namespace
