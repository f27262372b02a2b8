Namespace Zeiterfassung
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_Hauptmenue
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Hauptmenue))
        Me.cmd_wocheVor = New System.Windows.Forms.Button()
        Me.cmd_wocheZuruech = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Box_Zeiterfassung = New System.Windows.Forms.GroupBox()
        Me.cmd_Sonderfall = New System.Windows.Forms.Button()
        Me.LvSonderfall = New System.Windows.Forms.ListView()
        Me.Datum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Fall = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Zeit = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuLvLoeschen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_datumHeute = New System.Windows.Forms.Label()
        Me.lbl_Benutzer = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_Kalenderwoche = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Menü_über = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.Menü_Datei = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menü_Benutzer_laden = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menü_Benutzer_schließen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menü_Benutzer_anlegen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menü_Programmende = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menü_Auswertung = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menü_Monat = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menü_Einstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menü_Wochenzeiten_ändern = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menü_Farben = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menü_Fragezeichen = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menü_Serial = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menü_DatenVerz = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Box_Zeiterfassung.SuspendLayout()
        Me.ContextMenuLvLoeschen.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmd_wocheVor
        '
        Me.cmd_wocheVor.Location = New System.Drawing.Point(219, 57)
        Me.cmd_wocheVor.Name = "cmd_wocheVor"
        Me.cmd_wocheVor.Size = New System.Drawing.Size(57, 21)
        Me.cmd_wocheVor.TabIndex = 3
        Me.cmd_wocheVor.Text = "&vor"
        Me.cmd_wocheVor.UseVisualStyleBackColor = True
        '
        'cmd_wocheZuruech
        '
        Me.cmd_wocheZuruech.Location = New System.Drawing.Point(113, 57)
        Me.cmd_wocheZuruech.Name = "cmd_wocheZuruech"
        Me.cmd_wocheZuruech.Size = New System.Drawing.Size(57, 21)
        Me.cmd_wocheZuruech.TabIndex = 2
        Me.cmd_wocheZuruech.Text = "zurück"
        Me.cmd_wocheZuruech.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'Box_Zeiterfassung
        '
        Me.Box_Zeiterfassung.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Box_Zeiterfassung.Controls.Add(Me.cmd_Sonderfall)
        Me.Box_Zeiterfassung.Controls.Add(Me.LvSonderfall)
        Me.Box_Zeiterfassung.Controls.Add(Me.lbl_datumHeute)
        Me.Box_Zeiterfassung.Controls.Add(Me.lbl_Benutzer)
        Me.Box_Zeiterfassung.Controls.Add(Me.Label2)
        Me.Box_Zeiterfassung.Controls.Add(Me.txt_Kalenderwoche)
        Me.Box_Zeiterfassung.Controls.Add(Me.cmd_wocheVor)
        Me.Box_Zeiterfassung.Controls.Add(Me.cmd_wocheZuruech)
        Me.Box_Zeiterfassung.Controls.Add(Me.Label1)
        Me.Box_Zeiterfassung.Location = New System.Drawing.Point(12, 38)
        Me.Box_Zeiterfassung.MinimumSize = New System.Drawing.Size(860, 409)
        Me.Box_Zeiterfassung.Name = "Box_Zeiterfassung"
        Me.Box_Zeiterfassung.Size = New System.Drawing.Size(860, 409)
        Me.Box_Zeiterfassung.TabIndex = 13
        Me.Box_Zeiterfassung.TabStop = False
        Me.Box_Zeiterfassung.Text = "Zeiterfassung"
        '
        'cmd_Sonderfall
        '
        Me.cmd_Sonderfall.Location = New System.Drawing.Point(427, 366)
        Me.cmd_Sonderfall.Name = "cmd_Sonderfall"
        Me.cmd_Sonderfall.Size = New System.Drawing.Size(110, 37)
        Me.cmd_Sonderfall.TabIndex = 139
        Me.cmd_Sonderfall.Text = "Sonderbuchung einfügen"
        Me.cmd_Sonderfall.UseVisualStyleBackColor = True
        '
        'LvSonderfall
        '
        Me.LvSonderfall.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Datum, Me.Fall, Me.Zeit})
        Me.LvSonderfall.ContextMenuStrip = Me.ContextMenuLvLoeschen
        Me.LvSonderfall.FullRowSelect = True
        Me.LvSonderfall.Location = New System.Drawing.Point(11, 322)
        Me.LvSonderfall.Name = "LvSonderfall"
        Me.LvSonderfall.Size = New System.Drawing.Size(410, 81)
        Me.LvSonderfall.TabIndex = 138
        Me.LvSonderfall.UseCompatibleStateImageBehavior = False
        Me.LvSonderfall.View = System.Windows.Forms.View.Details
        '
        'Datum
        '
        Me.Datum.Text = "Datum"
        Me.Datum.Width = 94
        '
        'Fall
        '
        Me.Fall.Text = "Bemerkung"
        Me.Fall.Width = 252
        '
        'Zeit
        '
        Me.Zeit.Text = "Zeit"
        '
        'ContextMenuLvLoeschen
        '
        Me.ContextMenuLvLoeschen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LöschenToolStripMenuItem})
        Me.ContextMenuLvLoeschen.Name = "ContextMenuLvLoeschen"
        Me.ContextMenuLvLoeschen.Size = New System.Drawing.Size(119, 26)
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.LöschenToolStripMenuItem.Text = "Löschen"
        '
        'lbl_datumHeute
        '
        Me.lbl_datumHeute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_datumHeute.Location = New System.Drawing.Point(690, 25)
        Me.lbl_datumHeute.Name = "lbl_datumHeute"
        Me.lbl_datumHeute.Size = New System.Drawing.Size(164, 16)
        Me.lbl_datumHeute.TabIndex = 137
        Me.lbl_datumHeute.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Benutzer
        '
        Me.lbl_Benutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Benutzer.Location = New System.Drawing.Point(115, 25)
        Me.lbl_Benutzer.Name = "lbl_Benutzer"
        Me.lbl_Benutzer.Size = New System.Drawing.Size(153, 16)
        Me.lbl_Benutzer.TabIndex = 136
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(49, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 16)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "Benutzer"
        '
        'txt_Kalenderwoche
        '
        Me.txt_Kalenderwoche.BackColor = System.Drawing.Color.White
        Me.txt_Kalenderwoche.Location = New System.Drawing.Point(176, 57)
        Me.txt_Kalenderwoche.Name = "txt_Kalenderwoche"
        Me.txt_Kalenderwoche.Size = New System.Drawing.Size(37, 21)
        Me.txt_Kalenderwoche.TabIndex = 134
        Me.txt_Kalenderwoche.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Kalenderwoche"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_Status})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 459)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(888, 22)
        Me.StatusStrip1.TabIndex = 11
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_Status
        '
        Me.lbl_Status.Name = "lbl_Status"
        Me.lbl_Status.Size = New System.Drawing.Size(0, 17)
        '
        'Menü_über
        '
        Me.Menü_über.Name = "Menü_über"
        Me.Menü_über.Size = New System.Drawing.Size(211, 22)
        Me.Menü_über.Text = "über"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menü_Datei, Me.Menü_Auswertung, Me.Menü_Einstellungen, Me.Menü_Fragezeichen})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(888, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Menü_Datei
        '
        Me.Menü_Datei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menü_Benutzer_laden, Me.Menü_Benutzer_schließen, Me.ToolStripSeparator4, Me.Menü_Benutzer_anlegen, Me.ToolStripSeparator1, Me.Menü_Programmende})
        Me.Menü_Datei.Name = "Menü_Datei"
        Me.Menü_Datei.Size = New System.Drawing.Size(46, 20)
        Me.Menü_Datei.Text = "Datei"
        '
        'Menü_Benutzer_laden
        '
        Me.Menü_Benutzer_laden.Name = "Menü_Benutzer_laden"
        Me.Menü_Benutzer_laden.Size = New System.Drawing.Size(173, 22)
        Me.Menü_Benutzer_laden.Text = "Benutzer laden"
        '
        'Menü_Benutzer_schließen
        '
        Me.Menü_Benutzer_schließen.Name = "Menü_Benutzer_schließen"
        Me.Menü_Benutzer_schließen.Size = New System.Drawing.Size(173, 22)
        Me.Menü_Benutzer_schließen.Text = "Benutzer schließen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(170, 6)
        '
        'Menü_Benutzer_anlegen
        '
        Me.Menü_Benutzer_anlegen.Name = "Menü_Benutzer_anlegen"
        Me.Menü_Benutzer_anlegen.Size = New System.Drawing.Size(173, 22)
        Me.Menü_Benutzer_anlegen.Text = "Benutzer anlegen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(170, 6)
        '
        'Menü_Programmende
        '
        Me.Menü_Programmende.Name = "Menü_Programmende"
        Me.Menü_Programmende.Size = New System.Drawing.Size(173, 22)
        Me.Menü_Programmende.Text = "Programmende"
        '
        'Menü_Auswertung
        '
        Me.Menü_Auswertung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menü_Monat})
        Me.Menü_Auswertung.Name = "Menü_Auswertung"
        Me.Menü_Auswertung.Size = New System.Drawing.Size(83, 20)
        Me.Menü_Auswertung.Text = "Auswertung"
        '
        'Menü_Monat
        '
        Me.Menü_Monat.Name = "Menü_Monat"
        Me.Menü_Monat.Size = New System.Drawing.Size(152, 22)
        Me.Menü_Monat.Text = "Monatsansicht"
        '
        'Menü_Einstellungen
        '
        Me.Menü_Einstellungen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menü_Wochenzeiten_ändern, Me.ToolStripSeparator2, Me.Menü_Farben})
        Me.Menü_Einstellungen.Name = "Menü_Einstellungen"
        Me.Menü_Einstellungen.Size = New System.Drawing.Size(90, 20)
        Me.Menü_Einstellungen.Text = "Einstellungen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(186, 6)
        '
        'Menü_Wochenzeiten_ändern
        '
        Me.Menü_Wochenzeiten_ändern.Name = "Menü_Wochenzeiten_ändern"
        Me.Menü_Wochenzeiten_ändern.Size = New System.Drawing.Size(189, 22)
        Me.Menü_Wochenzeiten_ändern.Text = "Wochenzeiten ändern"
        '
        'Menü_Farben
        '
        Me.Menü_Farben.Name = "Menü_Farben"
        Me.Menü_Farben.Size = New System.Drawing.Size(189, 22)
        Me.Menü_Farben.Text = "Programmfarben"
        '
        'Menü_Fragezeichen
        '
        Me.Menü_Fragezeichen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menü_Serial, Me.Menü_DatenVerz, Me.ToolStripSeparator3, Me.Menü_über})
        Me.Menü_Fragezeichen.Name = "Menü_Fragezeichen"
        Me.Menü_Fragezeichen.Size = New System.Drawing.Size(24, 20)
        Me.Menü_Fragezeichen.Text = "?"
        '
        'Menü_Serial
        '
        Me.Menü_Serial.Name = "Menü_Serial"
        Me.Menü_Serial.Size = New System.Drawing.Size(211, 22)
        Me.Menü_Serial.Text = "Seriennummer"
        '
        'Menü_DatenVerz
        '
        Me.Menü_DatenVerz.Name = "Menü_DatenVerz"
        Me.Menü_DatenVerz.Size = New System.Drawing.Size(211, 22)
        Me.Menü_DatenVerz.Text = "Datenverzeichnis aufrufen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(208, 6)
        '
        'Form_Hauptmenue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(888, 481)
        Me.Controls.Add(Me.Box_Zeiterfassung)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(904, 520)
        Me.Name = "Form_Hauptmenue"
        Me.Text = "Form_Hauptmenue"
        Me.Box_Zeiterfassung.ResumeLayout(False)
        Me.Box_Zeiterfassung.PerformLayout()
        Me.ContextMenuLvLoeschen.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmd_wocheVor As Button
    Friend WithEvents cmd_wocheZuruech As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Box_Zeiterfassung As GroupBox
    Friend WithEvents cmd_Sonderfall As Button
    Friend WithEvents LvSonderfall As ListView
    Friend WithEvents Datum As ColumnHeader
    Friend WithEvents Fall As ColumnHeader
    Friend WithEvents Zeit As ColumnHeader
    Friend WithEvents ContextMenuLvLoeschen As ContextMenuStrip
    Friend WithEvents LöschenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lbl_datumHeute As Label
    Friend WithEvents lbl_Benutzer As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_Kalenderwoche As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents lbl_Status As ToolStripStatusLabel
    Friend WithEvents Menü_über As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents Menü_Datei As ToolStripMenuItem
    Friend WithEvents Menü_Benutzer_laden As ToolStripMenuItem
    Friend WithEvents Menü_Benutzer_schließen As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents Menü_Benutzer_anlegen As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Menü_Programmende As ToolStripMenuItem
    Friend WithEvents Menü_Auswertung As ToolStripMenuItem
    Friend WithEvents Menü_Monat As ToolStripMenuItem
    Friend WithEvents Menü_Einstellungen As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Menü_Wochenzeiten_ändern As ToolStripMenuItem
    Friend WithEvents Menü_Fragezeichen As ToolStripMenuItem
    Friend WithEvents Menü_Serial As ToolStripMenuItem
    Friend WithEvents Menü_DatenVerz As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Menü_Farben As ToolStripMenuItem
End Class
End Namespace
