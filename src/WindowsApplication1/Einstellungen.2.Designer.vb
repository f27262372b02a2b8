Namespace WindowsApplication1
Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstellungen))
        Me.einstellungenPfadBackupButton = New System.Windows.Forms.Button
        Me.einstellungenPfadDatenButton = New System.Windows.Forms.Button
        Me.einstellungenBackupSpeichern = New System.Windows.Forms.TextBox
        Me.einstellungenDatenSpeichern = New System.Windows.Forms.TextBox
        Me.einstellungenStdEingabe_7 = New System.Windows.Forms.TextBox
        Me.einstellungenStdEingabe_6 = New System.Windows.Forms.TextBox
        Me.einstellungenStdEingabe_5 = New System.Windows.Forms.TextBox
        Me.einstellungenStdEingabe_4 = New System.Windows.Forms.TextBox
        Me.einstellungenStdEingabe_3 = New System.Windows.Forms.TextBox
        Me.einstellungenStdEingabe_2 = New System.Windows.Forms.TextBox
        Me.einstellungenStdEingabe_1 = New System.Windows.Forms.TextBox
        Me.einstellungenTotalWoche = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_11 = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_10 = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_9 = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_8 = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_7 = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_6 = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_5 = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_4 = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_3 = New System.Windows.Forms.TextBox
        Me.einstellungenKatEingabe_2 = New System.Windows.Forms.TextBox
        Me.einstellungenSpeichernButton = New System.Windows.Forms.Button
        Me.einstellungenAbbruchButton = New System.Windows.Forms.Button
        Me.einstellungenKatEingabe_1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.einstellungenDatenNeuButton = New System.Windows.Forms.Button
        Me.einstellungenUKatEingabe_1 = New System.Windows.Forms.TextBox
        Me.einstellungenUKatEingabe_2 = New System.Windows.Forms.TextBox
        Me.einstellungenUKatEingabe_3 = New System.Windows.Forms.TextBox
        Me.einstellungenUKatEingabe_4 = New System.Windows.Forms.TextBox
        Me.einstellungenUKatEingabe_5 = New System.Windows.Forms.TextBox
        Me.einstellungenUKatEingabe_6 = New System.Windows.Forms.TextBox
        Me.einstellungenUKatEingabe_7 = New System.Windows.Forms.TextBox
        Me.einstellungenUKatEingabe_8 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.einstellungenKatName = New System.Windows.Forms.Label
        Me.einstellungenZoomProzent = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.einstellungenStartUberzeit = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.einstellungenCheckKat_1 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_2 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_3 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_4 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_5 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_6 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_7 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_8 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_9 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_10 = New System.Windows.Forms.CheckBox
        Me.einstellungenCheckKat_11 = New System.Windows.Forms.CheckBox
        Me.einstellungenDatenImportButton = New System.Windows.Forms.Button
        Me.einstellungenLizenz = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.einstellungenProgressBar = New System.Windows.Forms.ProgressBar
        Me.einstllungenVersion = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.einstellungenStartDatumPicker = New System.Windows.Forms.DateTimePicker
        Me.Label16 = New System.Windows.Forms.Label
        Me.einstellungenKontrastCheckBox = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.einstellungenDatenEditor = New System.Windows.Forms.Button
        CType(Me.einstellungenZoomProzent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'einstellungenPfadBackupButton
        '
        Me.einstellungenPfadBackupButton.BackColor = System.Drawing.SystemColors.Control
        Me.einstellungenPfadBackupButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.einstellungenPfadBackupButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.einstellungenPfadBackupButton.Location = New System.Drawing.Point(527, 147)
        Me.einstellungenPfadBackupButton.Name = "einstellungenPfadBackupButton"
        Me.einstellungenPfadBackupButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenPfadBackupButton.Size = New System.Drawing.Size(97, 25)
        Me.einstellungenPfadBackupButton.TabIndex = 4
        Me.einstellungenPfadBackupButton.Text = "Durchsuchen..."
        Me.ToolTip1.SetToolTip(Me.einstellungenPfadBackupButton, "Speicherort für Backup eingeben")
        Me.einstellungenPfadBackupButton.UseVisualStyleBackColor = True
        '
        'einstellungenPfadDatenButton
        '
        Me.einstellungenPfadDatenButton.BackColor = System.Drawing.SystemColors.Control
        Me.einstellungenPfadDatenButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.einstellungenPfadDatenButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.einstellungenPfadDatenButton.Location = New System.Drawing.Point(527, 63)
        Me.einstellungenPfadDatenButton.Name = "einstellungenPfadDatenButton"
        Me.einstellungenPfadDatenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenPfadDatenButton.Size = New System.Drawing.Size(97, 25)
        Me.einstellungenPfadDatenButton.TabIndex = 3
        Me.einstellungenPfadDatenButton.Text = "Durchsuchen..."
        Me.ToolTip1.SetToolTip(Me.einstellungenPfadDatenButton, "Speicherort für Daten eingeben")
        Me.einstellungenPfadDatenButton.UseVisualStyleBackColor = True
        '
        'einstellungenBackupSpeichern
        '
        Me.einstellungenBackupSpeichern.AcceptsReturn = True
        Me.einstellungenBackupSpeichern.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.einstellungenBackupSpeichern.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenBackupSpeichern.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenBackupSpeichern.Location = New System.Drawing.Point(527, 125)
        Me.einstellungenBackupSpeichern.MaxLength = 0
        Me.einstellungenBackupSpeichern.Multiline = True
        Me.einstellungenBackupSpeichern.Name = "einstellungenBackupSpeichern"
        Me.einstellungenBackupSpeichern.ReadOnly = True
        Me.einstellungenBackupSpeichern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenBackupSpeichern.Size = New System.Drawing.Size(169, 19)
        Me.einstellungenBackupSpeichern.TabIndex = 78
        Me.einstellungenBackupSpeichern.TabStop = False
        '
        'einstellungenDatenSpeichern
        '
        Me.einstellungenDatenSpeichern.AcceptsReturn = True
        Me.einstellungenDatenSpeichern.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.einstellungenDatenSpeichern.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenDatenSpeichern.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenDatenSpeichern.Location = New System.Drawing.Point(527, 41)
        Me.einstellungenDatenSpeichern.MaxLength = 0
        Me.einstellungenDatenSpeichern.Multiline = True
        Me.einstellungenDatenSpeichern.Name = "einstellungenDatenSpeichern"
        Me.einstellungenDatenSpeichern.ReadOnly = True
        Me.einstellungenDatenSpeichern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenDatenSpeichern.Size = New System.Drawing.Size(169, 19)
        Me.einstellungenDatenSpeichern.TabIndex = 77
        Me.einstellungenDatenSpeichern.TabStop = False
        '
        'einstellungenStdEingabe_7
        '
        Me.einstellungenStdEingabe_7.AcceptsReturn = True
        Me.einstellungenStdEingabe_7.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenStdEingabe_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenStdEingabe_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenStdEingabe_7.Location = New System.Drawing.Point(451, 197)
        Me.einstellungenStdEingabe_7.MaxLength = 0
        Me.einstellungenStdEingabe_7.Multiline = True
        Me.einstellungenStdEingabe_7.Name = "einstellungenStdEingabe_7"
        Me.einstellungenStdEingabe_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenStdEingabe_7.Size = New System.Drawing.Size(41, 19)
        Me.einstellungenStdEingabe_7.TabIndex = 60
        Me.einstellungenStdEingabe_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.einstellungenStdEingabe_7, "Tagesarbeitszeit eingeben")
        '
        'einstellungenStdEingabe_6
        '
        Me.einstellungenStdEingabe_6.AcceptsReturn = True
        Me.einstellungenStdEingabe_6.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenStdEingabe_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenStdEingabe_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenStdEingabe_6.Location = New System.Drawing.Point(451, 173)
        Me.einstellungenStdEingabe_6.MaxLength = 0
        Me.einstellungenStdEingabe_6.Multiline = True
        Me.einstellungenStdEingabe_6.Name = "einstellungenStdEingabe_6"
        Me.einstellungenStdEingabe_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenStdEingabe_6.Size = New System.Drawing.Size(41, 19)
        Me.einstellungenStdEingabe_6.TabIndex = 59
        Me.einstellungenStdEingabe_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.einstellungenStdEingabe_6, "Tagesarbeitszeit eingeben")
        '
        'einstellungenStdEingabe_5
        '
        Me.einstellungenStdEingabe_5.AcceptsReturn = True
        Me.einstellungenStdEingabe_5.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenStdEingabe_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenStdEingabe_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenStdEingabe_5.Location = New System.Drawing.Point(451, 149)
        Me.einstellungenStdEingabe_5.MaxLength = 0
        Me.einstellungenStdEingabe_5.Multiline = True
        Me.einstellungenStdEingabe_5.Name = "einstellungenStdEingabe_5"
        Me.einstellungenStdEingabe_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenStdEingabe_5.Size = New System.Drawing.Size(41, 19)
        Me.einstellungenStdEingabe_5.TabIndex = 58
        Me.einstellungenStdEingabe_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.einstellungenStdEingabe_5, "Tagesarbeitszeit eingeben")
        '
        'einstellungenStdEingabe_4
        '
        Me.einstellungenStdEingabe_4.AcceptsReturn = True
        Me.einstellungenStdEingabe_4.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenStdEingabe_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenStdEingabe_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenStdEingabe_4.Location = New System.Drawing.Point(451, 125)
        Me.einstellungenStdEingabe_4.MaxLength = 0
        Me.einstellungenStdEingabe_4.Multiline = True
        Me.einstellungenStdEingabe_4.Name = "einstellungenStdEingabe_4"
        Me.einstellungenStdEingabe_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenStdEingabe_4.Size = New System.Drawing.Size(41, 19)
        Me.einstellungenStdEingabe_4.TabIndex = 57
        Me.einstellungenStdEingabe_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.einstellungenStdEingabe_4, "Tagesarbeitszeit eingeben")
        '
        'einstellungenStdEingabe_3
        '
        Me.einstellungenStdEingabe_3.AcceptsReturn = True
        Me.einstellungenStdEingabe_3.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenStdEingabe_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenStdEingabe_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenStdEingabe_3.Location = New System.Drawing.Point(451, 101)
        Me.einstellungenStdEingabe_3.MaxLength = 0
        Me.einstellungenStdEingabe_3.Multiline = True
        Me.einstellungenStdEingabe_3.Name = "einstellungenStdEingabe_3"
        Me.einstellungenStdEingabe_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenStdEingabe_3.Size = New System.Drawing.Size(41, 19)
        Me.einstellungenStdEingabe_3.TabIndex = 56
        Me.einstellungenStdEingabe_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.einstellungenStdEingabe_3, "Tagesarbeitszeit eingeben")
        '
        'einstellungenStdEingabe_2
        '
        Me.einstellungenStdEingabe_2.AcceptsReturn = True
        Me.einstellungenStdEingabe_2.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenStdEingabe_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenStdEingabe_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenStdEingabe_2.Location = New System.Drawing.Point(451, 77)
        Me.einstellungenStdEingabe_2.MaxLength = 0
        Me.einstellungenStdEingabe_2.Multiline = True
        Me.einstellungenStdEingabe_2.Name = "einstellungenStdEingabe_2"
        Me.einstellungenStdEingabe_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenStdEingabe_2.Size = New System.Drawing.Size(41, 19)
        Me.einstellungenStdEingabe_2.TabIndex = 55
        Me.einstellungenStdEingabe_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.einstellungenStdEingabe_2, "Tagesarbeitszeit eingeben")
        '
        'einstellungenStdEingabe_1
        '
        Me.einstellungenStdEingabe_1.AcceptsReturn = True
        Me.einstellungenStdEingabe_1.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenStdEingabe_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenStdEingabe_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenStdEingabe_1.Location = New System.Drawing.Point(451, 53)
        Me.einstellungenStdEingabe_1.MaxLength = 0
        Me.einstellungenStdEingabe_1.Multiline = True
        Me.einstellungenStdEingabe_1.Name = "einstellungenStdEingabe_1"
        Me.einstellungenStdEingabe_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenStdEingabe_1.Size = New System.Drawing.Size(41, 19)
        Me.einstellungenStdEingabe_1.TabIndex = 54
        Me.einstellungenStdEingabe_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.einstellungenStdEingabe_1, "Tagesarbeitszeit eingeben")
        '
        'einstellungenTotalWoche
        '
        Me.einstellungenTotalWoche.AcceptsReturn = True
        Me.einstellungenTotalWoche.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.einstellungenTotalWoche.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenTotalWoche.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenTotalWoche.Location = New System.Drawing.Point(451, 225)
        Me.einstellungenTotalWoche.MaxLength = 0
        Me.einstellungenTotalWoche.Name = "einstellungenTotalWoche"
        Me.einstellungenTotalWoche.ReadOnly = True
        Me.einstellungenTotalWoche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenTotalWoche.Size = New System.Drawing.Size(41, 20)
        Me.einstellungenTotalWoche.TabIndex = 73
        Me.einstellungenTotalWoche.TabStop = False
        Me.einstellungenTotalWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'einstellungenKatEingabe_11
        '
        Me.einstellungenKatEingabe_11.AcceptsReturn = True
        Me.einstellungenKatEingabe_11.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_11.Location = New System.Drawing.Point(71, 293)
        Me.einstellungenKatEingabe_11.MaxLength = 17
        Me.einstellungenKatEingabe_11.Name = "einstellungenKatEingabe_11"
        Me.einstellungenKatEingabe_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_11.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_11.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_11, "Kategorienamen eingeben")
        '
        'einstellungenKatEingabe_10
        '
        Me.einstellungenKatEingabe_10.AcceptsReturn = True
        Me.einstellungenKatEingabe_10.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_10.Location = New System.Drawing.Point(71, 269)
        Me.einstellungenKatEingabe_10.MaxLength = 17
        Me.einstellungenKatEingabe_10.Name = "einstellungenKatEingabe_10"
        Me.einstellungenKatEingabe_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_10.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_10.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_10, "Kategorienamen eingeben")
        '
        'einstellungenKatEingabe_9
        '
        Me.einstellungenKatEingabe_9.AcceptsReturn = True
        Me.einstellungenKatEingabe_9.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_9.Location = New System.Drawing.Point(71, 245)
        Me.einstellungenKatEingabe_9.MaxLength = 17
        Me.einstellungenKatEingabe_9.Name = "einstellungenKatEingabe_9"
        Me.einstellungenKatEingabe_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_9.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_9.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_9, "Kategorienamen eingeben")
        '
        'einstellungenKatEingabe_8
        '
        Me.einstellungenKatEingabe_8.AcceptsReturn = True
        Me.einstellungenKatEingabe_8.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_8.Location = New System.Drawing.Point(71, 221)
        Me.einstellungenKatEingabe_8.MaxLength = 17
        Me.einstellungenKatEingabe_8.Name = "einstellungenKatEingabe_8"
        Me.einstellungenKatEingabe_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_8.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_8.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_8, "Kategorienamen eingeben")
        '
        'einstellungenKatEingabe_7
        '
        Me.einstellungenKatEingabe_7.AcceptsReturn = True
        Me.einstellungenKatEingabe_7.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_7.Location = New System.Drawing.Point(71, 197)
        Me.einstellungenKatEingabe_7.MaxLength = 17
        Me.einstellungenKatEingabe_7.Name = "einstellungenKatEingabe_7"
        Me.einstellungenKatEingabe_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_7.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_7.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_7, "Kategorienamen eingeben")
        '
        'einstellungenKatEingabe_6
        '
        Me.einstellungenKatEingabe_6.AcceptsReturn = True
        Me.einstellungenKatEingabe_6.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_6.Location = New System.Drawing.Point(71, 173)
        Me.einstellungenKatEingabe_6.MaxLength = 17
        Me.einstellungenKatEingabe_6.Name = "einstellungenKatEingabe_6"
        Me.einstellungenKatEingabe_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_6.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_6.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_6, "Kategorienamen eingeben")
        '
        'einstellungenKatEingabe_5
        '
        Me.einstellungenKatEingabe_5.AcceptsReturn = True
        Me.einstellungenKatEingabe_5.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_5.Location = New System.Drawing.Point(71, 149)
        Me.einstellungenKatEingabe_5.MaxLength = 17
        Me.einstellungenKatEingabe_5.Name = "einstellungenKatEingabe_5"
        Me.einstellungenKatEingabe_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_5.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_5.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_5, "Kategorienamen eingeben")
        '
        'einstellungenKatEingabe_4
        '
        Me.einstellungenKatEingabe_4.AcceptsReturn = True
        Me.einstellungenKatEingabe_4.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_4.Location = New System.Drawing.Point(71, 125)
        Me.einstellungenKatEingabe_4.MaxLength = 17
        Me.einstellungenKatEingabe_4.Name = "einstellungenKatEingabe_4"
        Me.einstellungenKatEingabe_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_4.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_4.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_4, "Kategorienamen eingeben")
        '
        'einstellungenKatEingabe_3
        '
        Me.einstellungenKatEingabe_3.AcceptsReturn = True
        Me.einstellungenKatEingabe_3.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_3.Location = New System.Drawing.Point(71, 101)
        Me.einstellungenKatEingabe_3.MaxLength = 17
        Me.einstellungenKatEingabe_3.Name = "einstellungenKatEingabe_3"
        Me.einstellungenKatEingabe_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_3.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_3.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_3, "Kategorienamen eingeben")
        '
        'einstellungenKatEingabe_2
        '
        Me.einstellungenKatEingabe_2.AcceptsReturn = True
        Me.einstellungenKatEingabe_2.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.einstellungenKatEingabe_2.Location = New System.Drawing.Point(71, 77)
        Me.einstellungenKatEingabe_2.MaxLength = 17
        Me.einstellungenKatEingabe_2.Name = "einstellungenKatEingabe_2"
        Me.einstellungenKatEingabe_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_2.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_2.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_2, "Kategorienamen eingeben")
        '
        'einstellungenSpeichernButton
        '
        Me.einstellungenSpeichernButton.BackColor = System.Drawing.SystemColors.Control
        Me.einstellungenSpeichernButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.einstellungenSpeichernButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.einstellungenSpeichernButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.einstellungenSpeichernButton.Location = New System.Drawing.Point(623, 382)
        Me.einstellungenSpeichernButton.Name = "einstellungenSpeichernButton"
        Me.einstellungenSpeichernButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenSpeichernButton.Size = New System.Drawing.Size(73, 25)
        Me.einstellungenSpeichernButton.TabIndex = 1
        Me.einstellungenSpeichernButton.Text = "Speichern"
        Me.ToolTip1.SetToolTip(Me.einstellungenSpeichernButton, "Einstellungen übernehmen und speichern")
        Me.einstellungenSpeichernButton.UseVisualStyleBackColor = True
        '
        'einstellungenAbbruchButton
        '
        Me.einstellungenAbbruchButton.BackColor = System.Drawing.SystemColors.Control
        Me.einstellungenAbbruchButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.einstellungenAbbruchButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.einstellungenAbbruchButton.Location = New System.Drawing.Point(623, 345)
        Me.einstellungenAbbruchButton.Name = "einstellungenAbbruchButton"
        Me.einstellungenAbbruchButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenAbbruchButton.Size = New System.Drawing.Size(73, 25)
        Me.einstellungenAbbruchButton.TabIndex = 2
        Me.einstellungenAbbruchButton.Text = "Abbrechen"
        Me.ToolTip1.SetToolTip(Me.einstellungenAbbruchButton, "Einstellungen ohne Änderungen abbrechen")
        Me.einstellungenAbbruchButton.UseVisualStyleBackColor = True
        '
        'einstellungenKatEingabe_1
        '
        Me.einstellungenKatEingabe_1.AcceptsReturn = True
        Me.einstellungenKatEingabe_1.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenKatEingabe_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenKatEingabe_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.einstellungenKatEingabe_1.Location = New System.Drawing.Point(71, 53)
        Me.einstellungenKatEingabe_1.MaxLength = 17
        Me.einstellungenKatEingabe_1.Name = "einstellungenKatEingabe_1"
        Me.einstellungenKatEingabe_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenKatEingabe_1.Size = New System.Drawing.Size(119, 20)
        Me.einstellungenKatEingabe_1.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.einstellungenKatEingabe_1, "Kategorienamen eingeben")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(524, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(169, 17)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "Sicherungskopie speichern"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(524, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(145, 17)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Daten speichern unter"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(71, 324)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(256, 31)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Werden Unter/Kategorienamen entfernt, so werden die Daten unter ""Nicht zugeordnet" & _
            """ gespeichert!"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(363, 225)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(81, 17)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "Total/Woche"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(363, 197)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(73, 17)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "Sonntag"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(363, 173)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(73, 17)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "Samstag"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(363, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(73, 17)
        Me.Label12.TabIndex = 70
        Me.Label12.Text = "Freitag"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(363, 125)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(73, 17)
        Me.Label11.TabIndex = 69
        Me.Label11.Text = "Donnerstag"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(363, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(73, 17)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = "Mittwoch"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(363, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(73, 17)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "Dienstag"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(363, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(73, 17)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "Montag"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(363, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(140, 17)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "Arbeitsstunden/Tag"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(71, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(105, 17)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Kategorien"
        '
        'einstellungenDatenNeuButton
        '
        Me.einstellungenDatenNeuButton.BackColor = System.Drawing.SystemColors.Control
        Me.einstellungenDatenNeuButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.einstellungenDatenNeuButton.Enabled = False
        Me.einstellungenDatenNeuButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.einstellungenDatenNeuButton.Location = New System.Drawing.Point(496, 382)
        Me.einstellungenDatenNeuButton.Name = "einstellungenDatenNeuButton"
        Me.einstellungenDatenNeuButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenDatenNeuButton.Size = New System.Drawing.Size(110, 25)
        Me.einstellungenDatenNeuButton.TabIndex = 10
        Me.einstellungenDatenNeuButton.Text = "Daten löschen"
        Me.ToolTip1.SetToolTip(Me.einstellungenDatenNeuButton, "Aktuelle Jahresdaten löschen")
        Me.einstellungenDatenNeuButton.UseVisualStyleBackColor = True
        '
        'einstellungenUKatEingabe_1
        '
        Me.einstellungenUKatEingabe_1.AcceptsReturn = True
        Me.einstellungenUKatEingabe_1.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenUKatEingabe_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenUKatEingabe_1.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenUKatEingabe_1.Location = New System.Drawing.Point(213, 125)
        Me.einstellungenUKatEingabe_1.MaxLength = 15
        Me.einstellungenUKatEingabe_1.Name = "einstellungenUKatEingabe_1"
        Me.einstellungenUKatEingabe_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenUKatEingabe_1.Size = New System.Drawing.Size(118, 20)
        Me.einstellungenUKatEingabe_1.TabIndex = 85
        Me.einstellungenUKatEingabe_1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenUKatEingabe_1, "Unterkategorienamen eingeben")
        '
        'einstellungenUKatEingabe_2
        '
        Me.einstellungenUKatEingabe_2.AcceptsReturn = True
        Me.einstellungenUKatEingabe_2.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenUKatEingabe_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenUKatEingabe_2.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenUKatEingabe_2.Location = New System.Drawing.Point(213, 149)
        Me.einstellungenUKatEingabe_2.MaxLength = 15
        Me.einstellungenUKatEingabe_2.Name = "einstellungenUKatEingabe_2"
        Me.einstellungenUKatEingabe_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenUKatEingabe_2.Size = New System.Drawing.Size(118, 20)
        Me.einstellungenUKatEingabe_2.TabIndex = 86
        Me.einstellungenUKatEingabe_2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenUKatEingabe_2, "Unterkategorienamen eingeben")
        '
        'einstellungenUKatEingabe_3
        '
        Me.einstellungenUKatEingabe_3.AcceptsReturn = True
        Me.einstellungenUKatEingabe_3.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenUKatEingabe_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenUKatEingabe_3.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenUKatEingabe_3.Location = New System.Drawing.Point(213, 173)
        Me.einstellungenUKatEingabe_3.MaxLength = 15
        Me.einstellungenUKatEingabe_3.Name = "einstellungenUKatEingabe_3"
        Me.einstellungenUKatEingabe_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenUKatEingabe_3.Size = New System.Drawing.Size(118, 20)
        Me.einstellungenUKatEingabe_3.TabIndex = 87
        Me.einstellungenUKatEingabe_3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenUKatEingabe_3, "Unterkategorienamen eingeben")
        '
        'einstellungenUKatEingabe_4
        '
        Me.einstellungenUKatEingabe_4.AcceptsReturn = True
        Me.einstellungenUKatEingabe_4.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenUKatEingabe_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenUKatEingabe_4.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenUKatEingabe_4.Location = New System.Drawing.Point(213, 197)
        Me.einstellungenUKatEingabe_4.MaxLength = 15
        Me.einstellungenUKatEingabe_4.Name = "einstellungenUKatEingabe_4"
        Me.einstellungenUKatEingabe_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenUKatEingabe_4.Size = New System.Drawing.Size(118, 20)
        Me.einstellungenUKatEingabe_4.TabIndex = 88
        Me.einstellungenUKatEingabe_4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenUKatEingabe_4, "Unterkategorienamen eingeben")
        '
        'einstellungenUKatEingabe_5
        '
        Me.einstellungenUKatEingabe_5.AcceptsReturn = True
        Me.einstellungenUKatEingabe_5.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenUKatEingabe_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenUKatEingabe_5.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenUKatEingabe_5.Location = New System.Drawing.Point(213, 221)
        Me.einstellungenUKatEingabe_5.MaxLength = 15
        Me.einstellungenUKatEingabe_5.Name = "einstellungenUKatEingabe_5"
        Me.einstellungenUKatEingabe_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenUKatEingabe_5.Size = New System.Drawing.Size(118, 20)
        Me.einstellungenUKatEingabe_5.TabIndex = 89
        Me.einstellungenUKatEingabe_5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenUKatEingabe_5, "Unterkategorienamen eingeben")
        '
        'einstellungenUKatEingabe_6
        '
        Me.einstellungenUKatEingabe_6.AcceptsReturn = True
        Me.einstellungenUKatEingabe_6.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenUKatEingabe_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenUKatEingabe_6.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenUKatEingabe_6.Location = New System.Drawing.Point(213, 245)
        Me.einstellungenUKatEingabe_6.MaxLength = 15
        Me.einstellungenUKatEingabe_6.Name = "einstellungenUKatEingabe_6"
        Me.einstellungenUKatEingabe_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenUKatEingabe_6.Size = New System.Drawing.Size(118, 20)
        Me.einstellungenUKatEingabe_6.TabIndex = 90
        Me.einstellungenUKatEingabe_6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenUKatEingabe_6, "Unterkategorienamen eingeben")
        '
        'einstellungenUKatEingabe_7
        '
        Me.einstellungenUKatEingabe_7.AcceptsReturn = True
        Me.einstellungenUKatEingabe_7.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenUKatEingabe_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenUKatEingabe_7.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenUKatEingabe_7.Location = New System.Drawing.Point(213, 269)
        Me.einstellungenUKatEingabe_7.MaxLength = 15
        Me.einstellungenUKatEingabe_7.Name = "einstellungenUKatEingabe_7"
        Me.einstellungenUKatEingabe_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenUKatEingabe_7.Size = New System.Drawing.Size(118, 20)
        Me.einstellungenUKatEingabe_7.TabIndex = 91
        Me.einstellungenUKatEingabe_7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenUKatEingabe_7, "Unterkategorienamen eingeben")
        '
        'einstellungenUKatEingabe_8
        '
        Me.einstellungenUKatEingabe_8.AcceptsReturn = True
        Me.einstellungenUKatEingabe_8.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenUKatEingabe_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenUKatEingabe_8.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenUKatEingabe_8.Location = New System.Drawing.Point(213, 293)
        Me.einstellungenUKatEingabe_8.MaxLength = 15
        Me.einstellungenUKatEingabe_8.Name = "einstellungenUKatEingabe_8"
        Me.einstellungenUKatEingabe_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenUKatEingabe_8.Size = New System.Drawing.Size(118, 20)
        Me.einstellungenUKatEingabe_8.TabIndex = 92
        Me.einstellungenUKatEingabe_8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenUKatEingabe_8, "Unterkategorienamen eingeben")
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(210, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(121, 17)
        Me.Label7.TabIndex = 95
        Me.Label7.Text = "Unterkategorien"
        '
        'einstellungenKatName
        '
        Me.einstellungenKatName.AutoSize = True
        Me.einstellungenKatName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.einstellungenKatName.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenKatName.Location = New System.Drawing.Point(210, 77)
        Me.einstellungenKatName.Name = "einstellungenKatName"
        Me.einstellungenKatName.Size = New System.Drawing.Size(121, 16)
        Me.einstellungenKatName.TabIndex = 96
        Me.einstellungenKatName.Text = "Kategorienamen"
        '
        'einstellungenZoomProzent
        '
        Me.einstellungenZoomProzent.Location = New System.Drawing.Point(654, 192)
        Me.einstellungenZoomProzent.Maximum = New Decimal(New Integer() {160, 0, 0, 0})
        Me.einstellungenZoomProzent.Minimum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.einstellungenZoomProzent.Name = "einstellungenZoomProzent"
        Me.einstellungenZoomProzent.Size = New System.Drawing.Size(42, 20)
        Me.einstellungenZoomProzent.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.einstellungenZoomProzent, "Fenstergrösse des Hauptformulars zoomen")
        Me.einstellungenZoomProzent.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(524, 194)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 13)
        Me.Label17.TabIndex = 98
        Me.Label17.Text = "Fenstergrösse in %"
        '
        'einstellungenStartUberzeit
        '
        Me.einstellungenStartUberzeit.AcceptsReturn = True
        Me.einstellungenStartUberzeit.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenStartUberzeit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenStartUberzeit.ForeColor = System.Drawing.Color.Red
        Me.einstellungenStartUberzeit.Location = New System.Drawing.Point(640, 225)
        Me.einstellungenStartUberzeit.MaxLength = 0
        Me.einstellungenStartUberzeit.Name = "einstellungenStartUberzeit"
        Me.einstellungenStartUberzeit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenStartUberzeit.Size = New System.Drawing.Size(56, 20)
        Me.einstellungenStartUberzeit.TabIndex = 8
        Me.einstellungenStartUberzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.einstellungenStartUberzeit, "Überzeitübertrag vom letzten Jahr eingeben")
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(524, 228)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(100, 17)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Überzeit Übertrag"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(24, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(41, 17)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "Aktiv"
        '
        'einstellungenCheckKat_1
        '
        Me.einstellungenCheckKat_1.AutoSize = True
        Me.einstellungenCheckKat_1.Checked = True
        Me.einstellungenCheckKat_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_1.Location = New System.Drawing.Point(36, 56)
        Me.einstellungenCheckKat_1.Name = "einstellungenCheckKat_1"
        Me.einstellungenCheckKat_1.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_1.TabIndex = 102
        Me.einstellungenCheckKat_1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_1, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_1.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_2
        '
        Me.einstellungenCheckKat_2.AutoSize = True
        Me.einstellungenCheckKat_2.Checked = True
        Me.einstellungenCheckKat_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_2.Location = New System.Drawing.Point(36, 81)
        Me.einstellungenCheckKat_2.Name = "einstellungenCheckKat_2"
        Me.einstellungenCheckKat_2.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_2.TabIndex = 103
        Me.einstellungenCheckKat_2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_2, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_2.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_3
        '
        Me.einstellungenCheckKat_3.AutoSize = True
        Me.einstellungenCheckKat_3.Checked = True
        Me.einstellungenCheckKat_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_3.Location = New System.Drawing.Point(36, 104)
        Me.einstellungenCheckKat_3.Name = "einstellungenCheckKat_3"
        Me.einstellungenCheckKat_3.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_3.TabIndex = 104
        Me.einstellungenCheckKat_3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_3, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_3.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_4
        '
        Me.einstellungenCheckKat_4.AutoSize = True
        Me.einstellungenCheckKat_4.Checked = True
        Me.einstellungenCheckKat_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_4.Location = New System.Drawing.Point(36, 128)
        Me.einstellungenCheckKat_4.Name = "einstellungenCheckKat_4"
        Me.einstellungenCheckKat_4.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_4.TabIndex = 105
        Me.einstellungenCheckKat_4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_4, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_4.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_5
        '
        Me.einstellungenCheckKat_5.AutoSize = True
        Me.einstellungenCheckKat_5.Checked = True
        Me.einstellungenCheckKat_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_5.Location = New System.Drawing.Point(36, 152)
        Me.einstellungenCheckKat_5.Name = "einstellungenCheckKat_5"
        Me.einstellungenCheckKat_5.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_5.TabIndex = 106
        Me.einstellungenCheckKat_5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_5, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_5.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_6
        '
        Me.einstellungenCheckKat_6.AutoSize = True
        Me.einstellungenCheckKat_6.Checked = True
        Me.einstellungenCheckKat_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_6.Location = New System.Drawing.Point(36, 176)
        Me.einstellungenCheckKat_6.Name = "einstellungenCheckKat_6"
        Me.einstellungenCheckKat_6.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_6.TabIndex = 107
        Me.einstellungenCheckKat_6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_6, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_6.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_7
        '
        Me.einstellungenCheckKat_7.AutoSize = True
        Me.einstellungenCheckKat_7.Checked = True
        Me.einstellungenCheckKat_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_7.Location = New System.Drawing.Point(36, 200)
        Me.einstellungenCheckKat_7.Name = "einstellungenCheckKat_7"
        Me.einstellungenCheckKat_7.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_7.TabIndex = 108
        Me.einstellungenCheckKat_7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_7, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_7.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_8
        '
        Me.einstellungenCheckKat_8.AutoSize = True
        Me.einstellungenCheckKat_8.Checked = True
        Me.einstellungenCheckKat_8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_8.Location = New System.Drawing.Point(36, 224)
        Me.einstellungenCheckKat_8.Name = "einstellungenCheckKat_8"
        Me.einstellungenCheckKat_8.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_8.TabIndex = 109
        Me.einstellungenCheckKat_8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_8, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_8.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_9
        '
        Me.einstellungenCheckKat_9.AutoSize = True
        Me.einstellungenCheckKat_9.Checked = True
        Me.einstellungenCheckKat_9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_9.Location = New System.Drawing.Point(36, 248)
        Me.einstellungenCheckKat_9.Name = "einstellungenCheckKat_9"
        Me.einstellungenCheckKat_9.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_9.TabIndex = 110
        Me.einstellungenCheckKat_9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_9, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_9.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_10
        '
        Me.einstellungenCheckKat_10.AutoSize = True
        Me.einstellungenCheckKat_10.Checked = True
        Me.einstellungenCheckKat_10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_10.Location = New System.Drawing.Point(36, 272)
        Me.einstellungenCheckKat_10.Name = "einstellungenCheckKat_10"
        Me.einstellungenCheckKat_10.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_10.TabIndex = 111
        Me.einstellungenCheckKat_10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_10, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_10.UseVisualStyleBackColor = True
        '
        'einstellungenCheckKat_11
        '
        Me.einstellungenCheckKat_11.AutoSize = True
        Me.einstellungenCheckKat_11.Checked = True
        Me.einstellungenCheckKat_11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.einstellungenCheckKat_11.Location = New System.Drawing.Point(36, 296)
        Me.einstellungenCheckKat_11.Name = "einstellungenCheckKat_11"
        Me.einstellungenCheckKat_11.Size = New System.Drawing.Size(15, 14)
        Me.einstellungenCheckKat_11.TabIndex = 112
        Me.einstellungenCheckKat_11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.einstellungenCheckKat_11, "Kategoriezeiten für die Arbeitszeitberechnung aktivieren")
        Me.einstellungenCheckKat_11.UseVisualStyleBackColor = True
        '
        'einstellungenDatenImportButton
        '
        Me.einstellungenDatenImportButton.BackColor = System.Drawing.SystemColors.Control
        Me.einstellungenDatenImportButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.einstellungenDatenImportButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.einstellungenDatenImportButton.Location = New System.Drawing.Point(366, 382)
        Me.einstellungenDatenImportButton.Name = "einstellungenDatenImportButton"
        Me.einstellungenDatenImportButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenDatenImportButton.Size = New System.Drawing.Size(110, 25)
        Me.einstellungenDatenImportButton.TabIndex = 9
        Me.einstellungenDatenImportButton.Text = "Daten holen"
        Me.ToolTip1.SetToolTip(Me.einstellungenDatenImportButton, "Daten von anderem Speicherort übernehmen")
        Me.einstellungenDatenImportButton.UseVisualStyleBackColor = True
        '
        'einstellungenLizenz
        '
        Me.einstellungenLizenz.AcceptsReturn = True
        Me.einstellungenLizenz.BackColor = System.Drawing.SystemColors.Window
        Me.einstellungenLizenz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.einstellungenLizenz.ForeColor = System.Drawing.Color.Blue
        Me.einstellungenLizenz.Location = New System.Drawing.Point(451, 267)
        Me.einstellungenLizenz.MaxLength = 0
        Me.einstellungenLizenz.Name = "einstellungenLizenz"
        Me.einstellungenLizenz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenLizenz.Size = New System.Drawing.Size(245, 20)
        Me.einstellungenLizenz.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.einstellungenLizenz, "Lizenzschlüssel eingeben")
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(363, 270)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(93, 17)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "Lizenzschlüssel"
        '
        'einstellungenProgressBar
        '
        Me.einstellungenProgressBar.Location = New System.Drawing.Point(36, 382)
        Me.einstellungenProgressBar.Name = "einstellungenProgressBar"
        Me.einstellungenProgressBar.Size = New System.Drawing.Size(154, 23)
        Me.einstellungenProgressBar.TabIndex = 116
        '
        'einstllungenVersion
        '
        Me.einstllungenVersion.BackColor = System.Drawing.SystemColors.Control
        Me.einstllungenVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.einstllungenVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.einstllungenVersion.Location = New System.Drawing.Point(32, 421)
        Me.einstllungenVersion.Name = "einstllungenVersion"
        Me.einstllungenVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstllungenVersion.Size = New System.Drawing.Size(87, 17)
        Me.einstllungenVersion.TabIndex = 117
        Me.einstllungenVersion.Text = "Version"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(363, 299)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(113, 17)
        Me.Label20.TabIndex = 75
        Me.Label20.Text = "Datum Programmstart"
        '
        'einstellungenStartDatumPicker
        '
        Me.einstellungenStartDatumPicker.Location = New System.Drawing.Point(496, 297)
        Me.einstellungenStartDatumPicker.Name = "einstellungenStartDatumPicker"
        Me.einstellungenStartDatumPicker.Size = New System.Drawing.Size(200, 20)
        Me.einstellungenStartDatumPicker.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.einstellungenStartDatumPicker, "Startdatum der Zeiterfassung eingeben")
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(191, 421)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(507, 16)
        Me.Label16.TabIndex = 119
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'einstellungenKontrastCheckBox
        '
        Me.einstellungenKontrastCheckBox.AutoSize = True
        Me.einstellungenKontrastCheckBox.Location = New System.Drawing.Point(224, 387)
        Me.einstellungenKontrastCheckBox.Name = "einstellungenKontrastCheckBox"
        Me.einstellungenKontrastCheckBox.Size = New System.Drawing.Size(107, 17)
        Me.einstellungenKontrastCheckBox.TabIndex = 120
        Me.einstellungenKontrastCheckBox.Text = "Kontrast erhöhen"
        Me.ToolTip1.SetToolTip(Me.einstellungenKontrastCheckBox, "Anzeigekontrast des Hauptformulars festlegen")
        Me.einstellungenKontrastCheckBox.UseVisualStyleBackColor = True
        '
        'einstellungenDatenEditor
        '
        Me.einstellungenDatenEditor.BackColor = System.Drawing.SystemColors.Control
        Me.einstellungenDatenEditor.Cursor = System.Windows.Forms.Cursors.Default
        Me.einstellungenDatenEditor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.einstellungenDatenEditor.Location = New System.Drawing.Point(366, 345)
        Me.einstellungenDatenEditor.Name = "einstellungenDatenEditor"
        Me.einstellungenDatenEditor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.einstellungenDatenEditor.Size = New System.Drawing.Size(240, 25)
        Me.einstellungenDatenEditor.TabIndex = 121
        Me.einstellungenDatenEditor.Text = "Tagesdaten Editor..."
        Me.ToolTip1.SetToolTip(Me.einstellungenDatenEditor, "Tagesdaten editieren (nur für Experten)")
        Me.einstellungenDatenEditor.UseVisualStyleBackColor = True
        '
        'Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 450)
        Me.Controls.Add(Me.einstellungenDatenEditor)
        Me.Controls.Add(Me.einstellungenKontrastCheckBox)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.einstellungenStartDatumPicker)
        Me.Controls.Add(Me.einstllungenVersion)
        Me.Controls.Add(Me.einstellungenProgressBar)
        Me.Controls.Add(Me.einstellungenLizenz)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.einstellungenDatenImportButton)
        Me.Controls.Add(Me.einstellungenCheckKat_11)
        Me.Controls.Add(Me.einstellungenCheckKat_10)
        Me.Controls.Add(Me.einstellungenCheckKat_9)
        Me.Controls.Add(Me.einstellungenCheckKat_8)
        Me.Controls.Add(Me.einstellungenCheckKat_7)
        Me.Controls.Add(Me.einstellungenCheckKat_6)
        Me.Controls.Add(Me.einstellungenCheckKat_5)
        Me.Controls.Add(Me.einstellungenCheckKat_4)
        Me.Controls.Add(Me.einstellungenCheckKat_3)
        Me.Controls.Add(Me.einstellungenCheckKat_2)
        Me.Controls.Add(Me.einstellungenCheckKat_1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.einstellungenStartUberzeit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.einstellungenZoomProzent)
        Me.Controls.Add(Me.einstellungenKatName)
        Me.Controls.Add(Me.einstellungenUKatEingabe_1)
        Me.Controls.Add(Me.einstellungenUKatEingabe_2)
        Me.Controls.Add(Me.einstellungenUKatEingabe_3)
        Me.Controls.Add(Me.einstellungenUKatEingabe_4)
        Me.Controls.Add(Me.einstellungenUKatEingabe_5)
        Me.Controls.Add(Me.einstellungenUKatEingabe_6)
        Me.Controls.Add(Me.einstellungenUKatEingabe_7)
        Me.Controls.Add(Me.einstellungenUKatEingabe_8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.einstellungenDatenNeuButton)
        Me.Controls.Add(Me.einstellungenPfadBackupButton)
        Me.Controls.Add(Me.einstellungenPfadDatenButton)
        Me.Controls.Add(Me.einstellungenBackupSpeichern)
        Me.Controls.Add(Me.einstellungenDatenSpeichern)
        Me.Controls.Add(Me.einstellungenStdEingabe_7)
        Me.Controls.Add(Me.einstellungenStdEingabe_6)
        Me.Controls.Add(Me.einstellungenStdEingabe_5)
        Me.Controls.Add(Me.einstellungenStdEingabe_4)
        Me.Controls.Add(Me.einstellungenStdEingabe_3)
        Me.Controls.Add(Me.einstellungenStdEingabe_2)
        Me.Controls.Add(Me.einstellungenStdEingabe_1)
        Me.Controls.Add(Me.einstellungenTotalWoche)
        Me.Controls.Add(Me.einstellungenKatEingabe_11)
        Me.Controls.Add(Me.einstellungenKatEingabe_10)
        Me.Controls.Add(Me.einstellungenKatEingabe_9)
        Me.Controls.Add(Me.einstellungenKatEingabe_8)
        Me.Controls.Add(Me.einstellungenKatEingabe_7)
        Me.Controls.Add(Me.einstellungenKatEingabe_6)
        Me.Controls.Add(Me.einstellungenKatEingabe_5)
        Me.Controls.Add(Me.einstellungenKatEingabe_4)
        Me.Controls.Add(Me.einstellungenKatEingabe_3)
        Me.Controls.Add(Me.einstellungenKatEingabe_2)
        Me.Controls.Add(Me.einstellungenSpeichernButton)
        Me.Controls.Add(Me.einstellungenAbbruchButton)
        Me.Controls.Add(Me.einstellungenKatEingabe_1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Einstellungen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen"
        CType(Me.einstellungenZoomProzent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
