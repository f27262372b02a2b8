' Dialog for recording a manual minutes adjustment on a chosen day. Each time it is shown, it
' resets its fields and limits the date to the range from the header start date to now. OK stores
' a signed record, adds a row to the main menu's list, refreshes the totals and weekly balance
' there, re-enables the main menu and hides. Cancel only re-enables the main menu and hides.
Namespace Zeiterfassung
Public Class Form_Sonderfall
    Private Sub Form_Sonderfall_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires on every reshow of the hidden form, so each reopen starts with empty
        ' inputs.
        DatePick.MinDate = UnixToDateTime(Kopf.Startdatum)
        DatePick.MaxDate = Now()
        DatePick.Value = Now().Date
        txt_kommentar.Text = ""
        txt_minuten.Text = ""
        cmb_vorzeichen.Text = "addieren"
    End Sub

    Private Sub cmd_abbruch_Click(sender As Object, e As EventArgs) Handles cmd_abbruch.Click
        Form_Hauptmenue.Enabled = True
        ' Hiding instead of closing keeps this instance, so the next show runs Activated again.
        Me.Hide()
    End Sub

    Private Sub cmd_ok_Click(sender As Object, e As EventArgs) Handles cmd_ok.Click
        Dim lv_item As ListViewItem
        Dim sonderbuchung As dbSonderbuchung
        Dim stmin As ListViewItem.ListViewSubItem

        ' IsNumeric also accepts decimals such as "90.6", which CInt below rounds to 91.
        If Not IsNumeric(txt_minuten.Text) Then
            txt_minuten.Focus()
            Exit Sub
        End If

        lv_item = New ListViewItem(DatePick.Value.Date)

        sonderbuchung = New dbSonderbuchung
        sonderbuchung.Datum = DateTimeToUnix(DatePick.Value.Date)
        sonderbuchung.Comment = txt_kommentar.Text
        ' Only the exact text "subtrahieren" negates; any other text adds. Empty or non-numeric
        ' minutes are rejected above.
        If cmb_vorzeichen.Text = "subtrahieren" Then 'Comboboxwert abfragen optionen subtrahieren und addieren
            sonderbuchung.Saldo = CInt(txt_minuten.Text) * -1
        Else
            sonderbuchung.Saldo = CInt(txt_minuten.Text)
        End If
        ' The item's Tag keeps the value that Saldo_add_Tag_Flag_10 returns for the user database
        ' and this record.
        lv_item.Tag = Saldo_add_Tag_Flag_10(sqliteUserDatei, sonderbuchung)
        lv_item.SubItems.Add(txt_kommentar.Text)

        ' The sub-item shows the formatted signed minutes and keeps the raw signed number in its
        ' Tag. For example, "subtrahieren" with 90 gives Tag -90.
        stmin = New ListViewItem.ListViewSubItem
        If cmb_vorzeichen.Text = "subtrahieren" Then 'Comboboxwert abfragen optionen subtrahieren und addieren
            stmin.Text = MinToStdMin(CInt(txt_minuten.Text) * -1)
            stmin.Tag = CInt(txt_minuten.Text) * -1
        Else
            stmin.Text = MinToStdMin(CInt(txt_minuten.Text))
            stmin.Tag = CInt(txt_minuten.Text)
        End If

        lv_item.SubItems.Add(stmin)

        Form_Hauptmenue.LvSonderfall.Items.Add(lv_item)
        Form_Hauptmenue.LvSonderfall.Visible = True
        ' Both recalculations run only after the new row has been added.
        Form_Hauptmenue.Gesammtsaldo_berechnen()
        Form_Hauptmenue.Wochensaldo_rechnen()
        Form_Hauptmenue.Enabled = True

        Me.Hide()
    End Sub

    Private Sub Form_Sonderfall_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Clearing first keeps the list at exactly these two options.
        cmb_vorzeichen.Items.Clear()
        cmb_vorzeichen.Items.Add("addieren")
        cmb_vorzeichen.Items.Add("subtrahieren")
        cmb_vorzeichen.Text = "addieren"
    End Sub


End Class
End Namespace
