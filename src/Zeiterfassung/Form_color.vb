' Lets the user choose three colours with a ColorDialog: the form background, the weekend button
' colour and the work-free button colour, all kept in My.Settings. Each picker handler seeds the
' dialog with the current colour and the sixteen saved custom colours. On OK, the handler writes
' back the chosen colour and all sixteen custom slots, saves the settings and repaints the
' matching control. The custom palette is one shared set, so colours added in any of the three
' dialogs appear in the other two. The back button hands control to Form_Hauptmenue and closes
' this form.
Namespace Zeiterfassung
Public Class Form_color
    ''' <summary>
    ''' Runs on every activation, not only on the first load, so the form and buttons always show
    ''' the stored colours when it comes back into focus.
    ''' </summary>
    Private Sub Form_color_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.BackColor = My.Settings.backgroundColor
        Me.cmd_wochenende.BackColor = My.Settings.custColorWeekend
        Me.cmd_arbeitsfrei.BackColor = My.Settings.custColorArbeitsfrei

    End Sub

    ''' <summary>
    ''' Shows the default instance of the main menu before closing this one.
    ''' </summary>
    Private Sub cmd_zurück_Click(sender As Object, e As EventArgs) Handles cmd_zurück.Click
        Form_Hauptmenue.Show()
        Me.Close()
    End Sub

    Private Sub cmd_hintergrund_Click(sender As Object, e As EventArgs) Handles cmd_hintergrund.Click
        Dim cd As New ColorDialog
        cd.AllowFullOpen = True
        cd.ShowHelp = True
        cd.Color = My.Settings.backgroundColor
        ' Slot order custColor01 to custColor16 maps to dialog indices 0 to 15, and the write-back
        ' below must use the same order.
        cd.CustomColors = {My.Settings.custColor01, My.Settings.custColor02, My.Settings.custColor03, My.Settings.custColor04, My.Settings.custColor05, My.Settings.custColor06, My.Settings.custColor07, My.Settings.custColor08, My.Settings.custColor09, My.Settings.custColor10, My.Settings.custColor11, My.Settings.custColor12, My.Settings.custColor13, My.Settings.custColor14, My.Settings.custColor15, My.Settings.custColor16}

        ' Cancelling leaves every setting unchanged, including any custom colours edited in the
        ' dialog.
        If (cd.ShowDialog = Windows.Forms.DialogResult.OK) Then
            My.Settings.backgroundColor = cd.Color
            Dim a As Integer()
            a = cd.CustomColors
            ' Custom colours are stored even though only the background colour is applied, so the
            ' palette persists for later dialogs.
            My.Settings.custColor01 = a(0)
            My.Settings.custColor02 = a(1)
            My.Settings.custColor03 = a(2)
            My.Settings.custColor04 = a(3)
            My.Settings.custColor05 = a(4)
            My.Settings.custColor06 = a(5)
            My.Settings.custColor07 = a(6)
            My.Settings.custColor08 = a(7)
            My.Settings.custColor09 = a(8)
            My.Settings.custColor10 = a(9)
            My.Settings.custColor11 = a(10)
            My.Settings.custColor12 = a(11)
            My.Settings.custColor13 = a(12)
            My.Settings.custColor14 = a(13)
            My.Settings.custColor15 = a(14)
            My.Settings.custColor16 = a(15)
            ' Persists the settings beyond the current run; without this call the changes would
            ' last only until the program exits.
            My.Settings.Save()

            ' Repaints immediately, because Activated does not fire again while the form stays
            ' active.
            Me.BackColor = My.Settings.backgroundColor
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the background picker, but it changes only the weekend colour and leaves the
    ''' form background untouched.
    ''' </summary>
    Private Sub cmd_wochenende_Click(sender As Object, e As EventArgs) Handles cmd_wochenende.Click
        Dim cd As New ColorDialog
        cd.AllowFullOpen = True
        cd.ShowHelp = True
        cd.Color = My.Settings.custColorWeekend
        cd.CustomColors = {My.Settings.custColor01, My.Settings.custColor02, My.Settings.custColor03, My.Settings.custColor04, My.Settings.custColor05, My.Settings.custColor06, My.Settings.custColor07, My.Settings.custColor08, My.Settings.custColor09, My.Settings.custColor10, My.Settings.custColor11, My.Settings.custColor12, My.Settings.custColor13, My.Settings.custColor14, My.Settings.custColor15, My.Settings.custColor16}

        If (cd.ShowDialog = Windows.Forms.DialogResult.OK) Then
            My.Settings.custColorWeekend = cd.Color
            Dim a As Integer()
            a = cd.CustomColors
            My.Settings.custColor01 = a(0)
            My.Settings.custColor02 = a(1)
            My.Settings.custColor03 = a(2)
            My.Settings.custColor04 = a(3)
            My.Settings.custColor05 = a(4)
            My.Settings.custColor06 = a(5)
            My.Settings.custColor07 = a(6)
            My.Settings.custColor08 = a(7)
            My.Settings.custColor09 = a(8)
            My.Settings.custColor10 = a(9)
            My.Settings.custColor11 = a(10)
            My.Settings.custColor12 = a(11)
            My.Settings.custColor13 = a(12)
            My.Settings.custColor14 = a(13)
            My.Settings.custColor15 = a(14)
            My.Settings.custColor16 = a(15)
            My.Settings.Save()
            ' Shows the new colour on the button itself as a preview.
            cmd_wochenende.BackColor = My.Settings.custColorWeekend
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the weekend handler for the work-free colour, sharing the same sixteen custom slots.
    ''' </summary>
    Private Sub cmd_arbeitsfrei_Click(sender As Object, e As EventArgs) Handles cmd_arbeitsfrei.Click
        Dim cd As New ColorDialog
        cd.AllowFullOpen = True
        cd.ShowHelp = True
        cd.Color = My.Settings.custColorArbeitsfrei
        cd.CustomColors = {My.Settings.custColor01, My.Settings.custColor02, My.Settings.custColor03, My.Settings.custColor04, My.Settings.custColor05, My.Settings.custColor06, My.Settings.custColor07, My.Settings.custColor08, My.Settings.custColor09, My.Settings.custColor10, My.Settings.custColor11, My.Settings.custColor12, My.Settings.custColor13, My.Settings.custColor14, My.Settings.custColor15, My.Settings.custColor16}

        If (cd.ShowDialog = Windows.Forms.DialogResult.OK) Then
            My.Settings.custColorArbeitsfrei = cd.Color
            Dim a As Integer()
            a = cd.CustomColors
            My.Settings.custColor01 = a(0)
            My.Settings.custColor02 = a(1)
            My.Settings.custColor03 = a(2)
            My.Settings.custColor04 = a(3)
            My.Settings.custColor05 = a(4)
            My.Settings.custColor06 = a(5)
            My.Settings.custColor07 = a(6)
            My.Settings.custColor08 = a(7)
            My.Settings.custColor09 = a(8)
            My.Settings.custColor10 = a(9)
            My.Settings.custColor11 = a(10)
            My.Settings.custColor12 = a(11)
            My.Settings.custColor13 = a(12)
            My.Settings.custColor14 = a(13)
            My.Settings.custColor15 = a(14)
            My.Settings.custColor16 = a(15)
            My.Settings.Save()
            cmd_arbeitsfrei.BackColor = My.Settings.custColorArbeitsfrei
        End If
    End Sub
End Class
End Namespace
