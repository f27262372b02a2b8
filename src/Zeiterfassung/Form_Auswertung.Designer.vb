Namespace Zeiterfassung
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Auswertung
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.cmd_druckvorschau = New System.Windows.Forms.Button()
        Me.cmd_drucken = New System.Windows.Forms.Button()
        Me.lbl_Benutzername = New System.Windows.Forms.Label()
        Me.com_monat = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_dat_stop = New System.Windows.Forms.Label()
        Me.lbl_dat_start = New System.Windows.Forms.Label()
        Me.cmd_speichern = New System.Windows.Forms.Button()
        Me.col_Kommentar = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_saldo = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_soll = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_netto = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_pause = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_brutto = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.leer_1 = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_geht_2 = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_kommt_2 = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_pause_ende = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_pause_anfang = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_geht_1 = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_kommt_1 = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Col_tag = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_Datum = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmd_Pagesetup = New System.Windows.Forms.Button()
        Me.MonatsView = New System.Windows.Forms.ListView()
        Me.cmd_close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'cmd_druckvorschau
        '
        Me.cmd_druckvorschau.Location = New System.Drawing.Point(448, 498)
        Me.cmd_druckvorschau.Name = "cmd_druckvorschau"
        Me.cmd_druckvorschau.Size = New System.Drawing.Size(126, 27)
        Me.cmd_druckvorschau.TabIndex = 22
        Me.cmd_druckvorschau.Text = "D&ruckvorschau"
        Me.cmd_druckvorschau.UseVisualStyleBackColor = True
        '
        'cmd_drucken
        '
        Me.cmd_drucken.Location = New System.Drawing.Point(633, 498)
        Me.cmd_drucken.Name = "cmd_drucken"
        Me.cmd_drucken.Size = New System.Drawing.Size(125, 27)
        Me.cmd_drucken.TabIndex = 21
        Me.cmd_drucken.Text = "&drucken"
        Me.cmd_drucken.UseVisualStyleBackColor = True
        '
        'lbl_Benutzername
        '
        Me.lbl_Benutzername.BackColor = System.Drawing.Color.White
        Me.lbl_Benutzername.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Benutzername.Location = New System.Drawing.Point(16, 20)
        Me.lbl_Benutzername.Name = "lbl_Benutzername"
        Me.lbl_Benutzername.Size = New System.Drawing.Size(175, 21)
        Me.lbl_Benutzername.TabIndex = 20
        Me.lbl_Benutzername.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'com_monat
        '
        Me.com_monat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.com_monat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.com_monat.FormattingEnabled = True
        Me.com_monat.Location = New System.Drawing.Point(212, 19)
        Me.com_monat.Name = "com_monat"
        Me.com_monat.Size = New System.Drawing.Size(180, 24)
        Me.com_monat.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(532, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 20)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "-"
        '
        'lbl_dat_stop
        '
        Me.lbl_dat_stop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dat_stop.Location = New System.Drawing.Point(553, 21)
        Me.lbl_dat_stop.Name = "lbl_dat_stop"
        Me.lbl_dat_stop.Size = New System.Drawing.Size(78, 18)
        Me.lbl_dat_stop.TabIndex = 17
        Me.lbl_dat_stop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_dat_start
        '
        Me.lbl_dat_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_dat_start.Location = New System.Drawing.Point(448, 21)
        Me.lbl_dat_start.Name = "lbl_dat_start"
        Me.lbl_dat_start.Size = New System.Drawing.Size(78, 18)
        Me.lbl_dat_start.TabIndex = 16
        Me.lbl_dat_start.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmd_speichern
        '
        Me.cmd_speichern.Location = New System.Drawing.Point(7, 498)
        Me.cmd_speichern.Name = "cmd_speichern"
        Me.cmd_speichern.Size = New System.Drawing.Size(125, 27)
        Me.cmd_speichern.TabIndex = 15
        Me.cmd_speichern.Text = "in CSV &speichern"
        Me.cmd_speichern.UseVisualStyleBackColor = True
        Me.cmd_speichern.Visible = False
        '
        'col_Kommentar
        '
        Me.col_Kommentar.Text = "Bemerkung"
        Me.col_Kommentar.Width = 174
        '
        'col_saldo
        '
        Me.col_saldo.Text = "Saldo Tag"
        Me.col_saldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.col_saldo.Width = 65
        '
        'col_soll
        '
        Me.col_soll.Text = "Soll"
        Me.col_soll.Width = 40
        '
        'col_netto
        '
        Me.col_netto.Text = "Netto"
        Me.col_netto.Width = 45
        '
        'col_pause
        '
        Me.col_pause.Text = "Pause"
        Me.col_pause.Width = 42
        '
        'col_brutto
        '
        Me.col_brutto.Text = "Brutto"
        Me.col_brutto.Width = 40
        '
        'leer_1
        '
        Me.leer_1.Text = ""
        Me.leer_1.Width = 37
        '
        'col_geht_2
        '
        Me.col_geht_2.Text = "geht"
        Me.col_geht_2.Width = 65
        '
        'col_kommt_2
        '
        Me.col_kommt_2.Text = "kommt"
        Me.col_kommt_2.Width = 65
        '
        'col_pause_ende
        '
        Me.col_pause_ende.Text = "Pause bis"
        Me.col_pause_ende.Width = 65
        '
        'col_pause_anfang
        '
        Me.col_pause_anfang.Text = "Pause von"
        Me.col_pause_anfang.Width = 65
        '
        'col_geht_1
        '
        Me.col_geht_1.Text = "Geht"
        Me.col_geht_1.Width = 65
        '
        'col_kommt_1
        '
        Me.col_kommt_1.Text = "Kommt"
        Me.col_kommt_1.Width = 65
        '
        'Col_tag
        '
        Me.Col_tag.Text = "Tag"
        Me.Col_tag.Width = 38
        '
        'col_Datum
        '
        Me.col_Datum.Text = "Datum"
        Me.col_Datum.Width = 67
        '
        'cmd_Pagesetup
        '
        Me.cmd_Pagesetup.Location = New System.Drawing.Point(266, 498)
        Me.cmd_Pagesetup.Name = "cmd_Pagesetup"
        Me.cmd_Pagesetup.Size = New System.Drawing.Size(126, 27)
        Me.cmd_Pagesetup.TabIndex = 23
        Me.cmd_Pagesetup.Text = "Druckerseite einrichten"
        Me.cmd_Pagesetup.UseVisualStyleBackColor = True
        '
        'MonatsView
        '
        Me.MonatsView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.col_Datum, Me.Col_tag, Me.col_kommt_1, Me.col_geht_1, Me.col_pause_anfang, Me.col_pause_ende, Me.col_kommt_2, Me.col_geht_2, Me.leer_1, Me.col_brutto, Me.col_pause, Me.col_netto, Me.col_soll, Me.col_saldo, Me.col_Kommentar})
        Me.MonatsView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonatsView.Location = New System.Drawing.Point(7, 49)
        Me.MonatsView.Name = "MonatsView"
        Me.MonatsView.Size = New System.Drawing.Size(967, 426)
        Me.MonatsView.TabIndex = 14
        Me.MonatsView.UseCompatibleStateImageBehavior = False
        Me.MonatsView.View = System.Windows.Forms.View.Details
        '
        'cmd_close
        '
        Me.cmd_close.Location = New System.Drawing.Point(800, 498)
        Me.cmd_close.Name = "cmd_close"
        Me.cmd_close.Size = New System.Drawing.Size(74, 27)
        Me.cmd_close.TabIndex = 13
        Me.cmd_close.Text = "&zurück"
        Me.cmd_close.UseVisualStyleBackColor = True
        '
        'Form_Auswertung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(981, 542)
        Me.Controls.Add(Me.cmd_druckvorschau)
        Me.Controls.Add(Me.cmd_drucken)
        Me.Controls.Add(Me.lbl_Benutzername)
        Me.Controls.Add(Me.com_monat)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_dat_stop)
        Me.Controls.Add(Me.lbl_dat_start)
        Me.Controls.Add(Me.cmd_speichern)
        Me.Controls.Add(Me.cmd_Pagesetup)
        Me.Controls.Add(Me.MonatsView)
        Me.Controls.Add(Me.cmd_close)
        Me.MinimumSize = New System.Drawing.Size(997, 581)
        Me.Name = "Form_Auswertung"
        Me.Text = "Form_Auswertung"
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents cmd_druckvorschau As Button
    Friend WithEvents cmd_drucken As Button
    Friend WithEvents lbl_Benutzername As Label
    Friend WithEvents com_monat As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lbl_dat_stop As Label
    Friend WithEvents lbl_dat_start As Label
    Friend WithEvents cmd_speichern As Button
    Friend WithEvents col_Kommentar As ColumnHeader
    Friend WithEvents col_saldo As ColumnHeader
    Friend WithEvents col_soll As ColumnHeader
    Friend WithEvents col_netto As ColumnHeader
    Friend WithEvents col_pause As ColumnHeader
    Friend WithEvents col_brutto As ColumnHeader
    Friend WithEvents leer_1 As ColumnHeader
    Friend WithEvents col_geht_2 As ColumnHeader
    Friend WithEvents col_kommt_2 As ColumnHeader
    Friend WithEvents col_pause_ende As ColumnHeader
    Friend WithEvents col_pause_anfang As ColumnHeader
    Friend WithEvents col_geht_1 As ColumnHeader
    Friend WithEvents col_kommt_1 As ColumnHeader
    Friend WithEvents Col_tag As ColumnHeader
    Friend WithEvents col_Datum As ColumnHeader
    Friend WithEvents cmd_Pagesetup As Button
    Friend WithEvents MonatsView As ListView
    Friend WithEvents cmd_close As Button
End Class
End Namespace
