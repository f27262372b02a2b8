Namespace WindowsApplication1
Partial Class JahrUbersicht
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JahrUbersicht))
        Me.jahrubersichtLoschenButton = New System.Windows.Forms.Button()
        Me.jahrubersichtSpeichernButton = New System.Windows.Forms.Button()
        Me.jahrubersichtEintragenButton = New System.Windows.Forms.Button()
        Me.jahrubersichtEintrag = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.jahrubersichtStartdatum = New System.Windows.Forms.DateTimePicker()
        Me.jahrubersichtEnddatum = New System.Windows.Forms.DateTimePicker()
        Me.jahrubersichtProgressBar = New System.Windows.Forms.ProgressBar()
        Me.jahrubersichtData100 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData101 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData102 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData200 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData300 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData400 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData128 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData127 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData126 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData125 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData124 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData123 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData122 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData121 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData120 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData119 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData118 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData117 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData116 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData115 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData114 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData113 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData112 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData111 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData110 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData109 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData108 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData107 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData106 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData105 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData104 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData103 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData130 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData129 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData131 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData231 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData229 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData230 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData203 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData204 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData205 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData206 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData207 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData208 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData209 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData210 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData211 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData212 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData213 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData214 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData215 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData216 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData217 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData218 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData219 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData220 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData221 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData222 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData223 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData224 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData225 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData226 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData227 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData228 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData202 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData201 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData331 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData329 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData330 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData303 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData304 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData305 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData306 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData307 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData308 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData309 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData310 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData311 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData312 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData313 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData314 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData315 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData316 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData317 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData318 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData319 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData320 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData321 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData322 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData323 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData324 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData325 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData326 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData327 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData328 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData302 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData301 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData431 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData429 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData430 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData403 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData404 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData405 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData406 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData407 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData408 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData409 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData410 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData411 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData412 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData413 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData414 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData415 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData416 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData417 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData418 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData419 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData420 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData421 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData422 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData423 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData424 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData425 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData426 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData427 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData428 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData402 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtData401 = New System.Windows.Forms.TextBox()
        Me.jahrubersichtRechts = New System.Windows.Forms.Button()
        Me.jahrubersichtLinks = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'jahrubersichtLoschenButton
        '
        Me.jahrubersichtLoschenButton.BackColor = System.Drawing.SystemColors.Control
        Me.jahrubersichtLoschenButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.jahrubersichtLoschenButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.jahrubersichtLoschenButton.Location = New System.Drawing.Point(843, 353)
        Me.jahrubersichtLoschenButton.Name = "jahrubersichtLoschenButton"
        Me.jahrubersichtLoschenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.jahrubersichtLoschenButton.Size = New System.Drawing.Size(118, 25)
        Me.jahrubersichtLoschenButton.TabIndex = 19
        Me.jahrubersichtLoschenButton.Text = "Einträge löschen"
        Me.ToolTip1.SetToolTip(Me.jahrubersichtLoschenButton, "Einträge im gewählten Datumsbereich löschen")
        Me.jahrubersichtLoschenButton.UseVisualStyleBackColor = True
        '
        'jahrubersichtSpeichernButton
        '
        Me.jahrubersichtSpeichernButton.BackColor = System.Drawing.SystemColors.Control
        Me.jahrubersichtSpeichernButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.jahrubersichtSpeichernButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jahrubersichtSpeichernButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.jahrubersichtSpeichernButton.Location = New System.Drawing.Point(843, 583)
        Me.jahrubersichtSpeichernButton.Name = "jahrubersichtSpeichernButton"
        Me.jahrubersichtSpeichernButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.jahrubersichtSpeichernButton.Size = New System.Drawing.Size(118, 25)
        Me.jahrubersichtSpeichernButton.TabIndex = 22
        Me.jahrubersichtSpeichernButton.Text = "Schliessen"
        Me.ToolTip1.SetToolTip(Me.jahrubersichtSpeichernButton, "Jahresübersicht neu berechnen und schliessen")
        Me.jahrubersichtSpeichernButton.UseVisualStyleBackColor = True
        '
        'jahrubersichtEintragenButton
        '
        Me.jahrubersichtEintragenButton.BackColor = System.Drawing.SystemColors.Control
        Me.jahrubersichtEintragenButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.jahrubersichtEintragenButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.jahrubersichtEintragenButton.Location = New System.Drawing.Point(843, 298)
        Me.jahrubersichtEintragenButton.Name = "jahrubersichtEintragenButton"
        Me.jahrubersichtEintragenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.jahrubersichtEintragenButton.Size = New System.Drawing.Size(118, 25)
        Me.jahrubersichtEintragenButton.TabIndex = 18
        Me.jahrubersichtEintragenButton.Text = "Text eintragen"
        Me.ToolTip1.SetToolTip(Me.jahrubersichtEintragenButton, "Text in den gewählten Datumsbereich eintragen")
        Me.jahrubersichtEintragenButton.UseVisualStyleBackColor = True
        '
        'jahrubersichtEintrag
        '
        Me.jahrubersichtEintrag.AcceptsReturn = True
        Me.jahrubersichtEintrag.BackColor = System.Drawing.SystemColors.Window
        Me.jahrubersichtEintrag.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.jahrubersichtEintrag.ForeColor = System.Drawing.SystemColors.WindowText
        Me.jahrubersichtEintrag.Location = New System.Drawing.Point(843, 263)
        Me.jahrubersichtEintrag.MaxLength = 20
        Me.jahrubersichtEintrag.Name = "jahrubersichtEintrag"
        Me.jahrubersichtEintrag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.jahrubersichtEintrag.Size = New System.Drawing.Size(118, 20)
        Me.jahrubersichtEintrag.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.jahrubersichtEintrag, "Bezeichnung für Sondertage eingeben")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(800, 266)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(34, 17)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Text"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(799, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(96, 26)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Enddatum"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(798, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(97, 26)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Startdatum"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(798, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(199, 29)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Mehrfacheinträge"
        '
        'jahrubersichtStartdatum
        '
        Me.jahrubersichtStartdatum.Location = New System.Drawing.Point(801, 126)
        Me.jahrubersichtStartdatum.Name = "jahrubersichtStartdatum"
        Me.jahrubersichtStartdatum.Size = New System.Drawing.Size(196, 20)
        Me.jahrubersichtStartdatum.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.jahrubersichtStartdatum, "Startdatum für Mehrfacheinträge eingeben")
        '
        'jahrubersichtEnddatum
        '
        Me.jahrubersichtEnddatum.Location = New System.Drawing.Point(801, 196)
        Me.jahrubersichtEnddatum.Name = "jahrubersichtEnddatum"
        Me.jahrubersichtEnddatum.Size = New System.Drawing.Size(196, 20)
        Me.jahrubersichtEnddatum.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.jahrubersichtEnddatum, "Enddatum für Mehrfacheinträge eingeben")
        '
        'jahrubersichtProgressBar
        '
        Me.jahrubersichtProgressBar.Location = New System.Drawing.Point(843, 468)
        Me.jahrubersichtProgressBar.Name = "jahrubersichtProgressBar"
        Me.jahrubersichtProgressBar.Size = New System.Drawing.Size(118, 20)
        Me.jahrubersichtProgressBar.TabIndex = 24
        '
        'jahrubersichtData100
        '
        Me.jahrubersichtData100.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jahrubersichtData100.Location = New System.Drawing.Point(10, 5)
        Me.jahrubersichtData100.Name = "jahrubersichtData100"
        Me.jahrubersichtData100.ReadOnly = True
        Me.jahrubersichtData100.Size = New System.Drawing.Size(191, 23)
        Me.jahrubersichtData100.TabIndex = 26
        Me.jahrubersichtData100.TabStop = False
        Me.jahrubersichtData100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'jahrubersichtData101
        '
        Me.jahrubersichtData101.Location = New System.Drawing.Point(10, 28)
        Me.jahrubersichtData101.Name = "jahrubersichtData101"
        Me.jahrubersichtData101.ReadOnly = True
        Me.jahrubersichtData101.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData101.TabIndex = 27
        Me.jahrubersichtData101.TabStop = False
        '
        'jahrubersichtData102
        '
        Me.jahrubersichtData102.Location = New System.Drawing.Point(10, 48)
        Me.jahrubersichtData102.Name = "jahrubersichtData102"
        Me.jahrubersichtData102.ReadOnly = True
        Me.jahrubersichtData102.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData102.TabIndex = 28
        Me.jahrubersichtData102.TabStop = False
        '
        'jahrubersichtData200
        '
        Me.jahrubersichtData200.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jahrubersichtData200.Location = New System.Drawing.Point(206, 5)
        Me.jahrubersichtData200.Name = "jahrubersichtData200"
        Me.jahrubersichtData200.ReadOnly = True
        Me.jahrubersichtData200.Size = New System.Drawing.Size(191, 23)
        Me.jahrubersichtData200.TabIndex = 29
        Me.jahrubersichtData200.TabStop = False
        Me.jahrubersichtData200.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'jahrubersichtData300
        '
        Me.jahrubersichtData300.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jahrubersichtData300.Location = New System.Drawing.Point(402, 5)
        Me.jahrubersichtData300.Name = "jahrubersichtData300"
        Me.jahrubersichtData300.ReadOnly = True
        Me.jahrubersichtData300.Size = New System.Drawing.Size(191, 23)
        Me.jahrubersichtData300.TabIndex = 30
        Me.jahrubersichtData300.TabStop = False
        Me.jahrubersichtData300.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'jahrubersichtData400
        '
        Me.jahrubersichtData400.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jahrubersichtData400.Location = New System.Drawing.Point(598, 5)
        Me.jahrubersichtData400.Name = "jahrubersichtData400"
        Me.jahrubersichtData400.ReadOnly = True
        Me.jahrubersichtData400.Size = New System.Drawing.Size(191, 23)
        Me.jahrubersichtData400.TabIndex = 31
        Me.jahrubersichtData400.TabStop = False
        Me.jahrubersichtData400.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'jahrubersichtData128
        '
        Me.jahrubersichtData128.Location = New System.Drawing.Point(10, 568)
        Me.jahrubersichtData128.Name = "jahrubersichtData128"
        Me.jahrubersichtData128.ReadOnly = True
        Me.jahrubersichtData128.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData128.TabIndex = 32
        Me.jahrubersichtData128.TabStop = False
        '
        'jahrubersichtData127
        '
        Me.jahrubersichtData127.Location = New System.Drawing.Point(10, 548)
        Me.jahrubersichtData127.Name = "jahrubersichtData127"
        Me.jahrubersichtData127.ReadOnly = True
        Me.jahrubersichtData127.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData127.TabIndex = 33
        Me.jahrubersichtData127.TabStop = False
        '
        'jahrubersichtData126
        '
        Me.jahrubersichtData126.Location = New System.Drawing.Point(10, 528)
        Me.jahrubersichtData126.Name = "jahrubersichtData126"
        Me.jahrubersichtData126.ReadOnly = True
        Me.jahrubersichtData126.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData126.TabIndex = 34
        Me.jahrubersichtData126.TabStop = False
        '
        'jahrubersichtData125
        '
        Me.jahrubersichtData125.Location = New System.Drawing.Point(10, 508)
        Me.jahrubersichtData125.Name = "jahrubersichtData125"
        Me.jahrubersichtData125.ReadOnly = True
        Me.jahrubersichtData125.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData125.TabIndex = 35
        Me.jahrubersichtData125.TabStop = False
        '
        'jahrubersichtData124
        '
        Me.jahrubersichtData124.Location = New System.Drawing.Point(10, 488)
        Me.jahrubersichtData124.Name = "jahrubersichtData124"
        Me.jahrubersichtData124.ReadOnly = True
        Me.jahrubersichtData124.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData124.TabIndex = 36
        Me.jahrubersichtData124.TabStop = False
        '
        'jahrubersichtData123
        '
        Me.jahrubersichtData123.Location = New System.Drawing.Point(10, 468)
        Me.jahrubersichtData123.Name = "jahrubersichtData123"
        Me.jahrubersichtData123.ReadOnly = True
        Me.jahrubersichtData123.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData123.TabIndex = 37
        Me.jahrubersichtData123.TabStop = False
        '
        'jahrubersichtData122
        '
        Me.jahrubersichtData122.Location = New System.Drawing.Point(10, 448)
        Me.jahrubersichtData122.Name = "jahrubersichtData122"
        Me.jahrubersichtData122.ReadOnly = True
        Me.jahrubersichtData122.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData122.TabIndex = 38
        Me.jahrubersichtData122.TabStop = False
        '
        'jahrubersichtData121
        '
        Me.jahrubersichtData121.Location = New System.Drawing.Point(10, 428)
        Me.jahrubersichtData121.Name = "jahrubersichtData121"
        Me.jahrubersichtData121.ReadOnly = True
        Me.jahrubersichtData121.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData121.TabIndex = 39
        Me.jahrubersichtData121.TabStop = False
        '
        'jahrubersichtData120
        '
        Me.jahrubersichtData120.Location = New System.Drawing.Point(10, 408)
        Me.jahrubersichtData120.Name = "jahrubersichtData120"
        Me.jahrubersichtData120.ReadOnly = True
        Me.jahrubersichtData120.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData120.TabIndex = 40
        Me.jahrubersichtData120.TabStop = False
        '
        'jahrubersichtData119
        '
        Me.jahrubersichtData119.Location = New System.Drawing.Point(10, 388)
        Me.jahrubersichtData119.Name = "jahrubersichtData119"
        Me.jahrubersichtData119.ReadOnly = True
        Me.jahrubersichtData119.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData119.TabIndex = 41
        Me.jahrubersichtData119.TabStop = False
        '
        'jahrubersichtData118
        '
        Me.jahrubersichtData118.Location = New System.Drawing.Point(10, 368)
        Me.jahrubersichtData118.Name = "jahrubersichtData118"
        Me.jahrubersichtData118.ReadOnly = True
        Me.jahrubersichtData118.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData118.TabIndex = 42
        Me.jahrubersichtData118.TabStop = False
        '
        'jahrubersichtData117
        '
        Me.jahrubersichtData117.Location = New System.Drawing.Point(10, 348)
        Me.jahrubersichtData117.Name = "jahrubersichtData117"
        Me.jahrubersichtData117.ReadOnly = True
        Me.jahrubersichtData117.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData117.TabIndex = 43
        Me.jahrubersichtData117.TabStop = False
        '
        'jahrubersichtData116
        '
        Me.jahrubersichtData116.Location = New System.Drawing.Point(10, 328)
        Me.jahrubersichtData116.Name = "jahrubersichtData116"
        Me.jahrubersichtData116.ReadOnly = True
        Me.jahrubersichtData116.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData116.TabIndex = 44
        Me.jahrubersichtData116.TabStop = False
        '
        'jahrubersichtData115
        '
        Me.jahrubersichtData115.Location = New System.Drawing.Point(10, 308)
        Me.jahrubersichtData115.Name = "jahrubersichtData115"
        Me.jahrubersichtData115.ReadOnly = True
        Me.jahrubersichtData115.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData115.TabIndex = 45
        Me.jahrubersichtData115.TabStop = False
        '
        'jahrubersichtData114
        '
        Me.jahrubersichtData114.Location = New System.Drawing.Point(10, 288)
        Me.jahrubersichtData114.Name = "jahrubersichtData114"
        Me.jahrubersichtData114.ReadOnly = True
        Me.jahrubersichtData114.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData114.TabIndex = 46
        Me.jahrubersichtData114.TabStop = False
        '
        'jahrubersichtData113
        '
        Me.jahrubersichtData113.Location = New System.Drawing.Point(10, 268)
        Me.jahrubersichtData113.Name = "jahrubersichtData113"
        Me.jahrubersichtData113.ReadOnly = True
        Me.jahrubersichtData113.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData113.TabIndex = 47
        Me.jahrubersichtData113.TabStop = False
        '
        'jahrubersichtData112
        '
        Me.jahrubersichtData112.Location = New System.Drawing.Point(10, 248)
        Me.jahrubersichtData112.Name = "jahrubersichtData112"
        Me.jahrubersichtData112.ReadOnly = True
        Me.jahrubersichtData112.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData112.TabIndex = 48
        Me.jahrubersichtData112.TabStop = False
        '
        'jahrubersichtData111
        '
        Me.jahrubersichtData111.Location = New System.Drawing.Point(10, 228)
        Me.jahrubersichtData111.Name = "jahrubersichtData111"
        Me.jahrubersichtData111.ReadOnly = True
        Me.jahrubersichtData111.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData111.TabIndex = 49
        Me.jahrubersichtData111.TabStop = False
        '
        'jahrubersichtData110
        '
        Me.jahrubersichtData110.Location = New System.Drawing.Point(10, 208)
        Me.jahrubersichtData110.Name = "jahrubersichtData110"
        Me.jahrubersichtData110.ReadOnly = True
        Me.jahrubersichtData110.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData110.TabIndex = 50
        Me.jahrubersichtData110.TabStop = False
        '
        'jahrubersichtData109
        '
        Me.jahrubersichtData109.Location = New System.Drawing.Point(10, 188)
        Me.jahrubersichtData109.Name = "jahrubersichtData109"
        Me.jahrubersichtData109.ReadOnly = True
        Me.jahrubersichtData109.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData109.TabIndex = 51
        Me.jahrubersichtData109.TabStop = False
        '
        'jahrubersichtData108
        '
        Me.jahrubersichtData108.Location = New System.Drawing.Point(10, 168)
        Me.jahrubersichtData108.Name = "jahrubersichtData108"
        Me.jahrubersichtData108.ReadOnly = True
        Me.jahrubersichtData108.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData108.TabIndex = 52
        Me.jahrubersichtData108.TabStop = False
        '
        'jahrubersichtData107
        '
        Me.jahrubersichtData107.Location = New System.Drawing.Point(10, 148)
        Me.jahrubersichtData107.Name = "jahrubersichtData107"
        Me.jahrubersichtData107.ReadOnly = True
        Me.jahrubersichtData107.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData107.TabIndex = 53
        Me.jahrubersichtData107.TabStop = False
        '
        'jahrubersichtData106
        '
        Me.jahrubersichtData106.Location = New System.Drawing.Point(10, 128)
        Me.jahrubersichtData106.Name = "jahrubersichtData106"
        Me.jahrubersichtData106.ReadOnly = True
        Me.jahrubersichtData106.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData106.TabIndex = 54
        Me.jahrubersichtData106.TabStop = False
        '
        'jahrubersichtData105
        '
        Me.jahrubersichtData105.Location = New System.Drawing.Point(10, 108)
        Me.jahrubersichtData105.Name = "jahrubersichtData105"
        Me.jahrubersichtData105.ReadOnly = True
        Me.jahrubersichtData105.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData105.TabIndex = 55
        Me.jahrubersichtData105.TabStop = False
        '
        'jahrubersichtData104
        '
        Me.jahrubersichtData104.Location = New System.Drawing.Point(10, 88)
        Me.jahrubersichtData104.Name = "jahrubersichtData104"
        Me.jahrubersichtData104.ReadOnly = True
        Me.jahrubersichtData104.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData104.TabIndex = 56
        Me.jahrubersichtData104.TabStop = False
        '
        'jahrubersichtData103
        '
        Me.jahrubersichtData103.Location = New System.Drawing.Point(10, 68)
        Me.jahrubersichtData103.Name = "jahrubersichtData103"
        Me.jahrubersichtData103.ReadOnly = True
        Me.jahrubersichtData103.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData103.TabIndex = 57
        Me.jahrubersichtData103.TabStop = False
        '
        'jahrubersichtData130
        '
        Me.jahrubersichtData130.Location = New System.Drawing.Point(10, 608)
        Me.jahrubersichtData130.Name = "jahrubersichtData130"
        Me.jahrubersichtData130.ReadOnly = True
        Me.jahrubersichtData130.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData130.TabIndex = 58
        Me.jahrubersichtData130.TabStop = False
        '
        'jahrubersichtData129
        '
        Me.jahrubersichtData129.Location = New System.Drawing.Point(10, 588)
        Me.jahrubersichtData129.Name = "jahrubersichtData129"
        Me.jahrubersichtData129.ReadOnly = True
        Me.jahrubersichtData129.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData129.TabIndex = 59
        Me.jahrubersichtData129.TabStop = False
        '
        'jahrubersichtData131
        '
        Me.jahrubersichtData131.Location = New System.Drawing.Point(10, 628)
        Me.jahrubersichtData131.Name = "jahrubersichtData131"
        Me.jahrubersichtData131.ReadOnly = True
        Me.jahrubersichtData131.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData131.TabIndex = 60
        Me.jahrubersichtData131.TabStop = False
        '
        'jahrubersichtData231
        '
        Me.jahrubersichtData231.Location = New System.Drawing.Point(206, 628)
        Me.jahrubersichtData231.Name = "jahrubersichtData231"
        Me.jahrubersichtData231.ReadOnly = True
        Me.jahrubersichtData231.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData231.TabIndex = 91
        Me.jahrubersichtData231.TabStop = False
        '
        'jahrubersichtData229
        '
        Me.jahrubersichtData229.Location = New System.Drawing.Point(206, 588)
        Me.jahrubersichtData229.Name = "jahrubersichtData229"
        Me.jahrubersichtData229.ReadOnly = True
        Me.jahrubersichtData229.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData229.TabIndex = 90
        Me.jahrubersichtData229.TabStop = False
        '
        'jahrubersichtData230
        '
        Me.jahrubersichtData230.Location = New System.Drawing.Point(206, 608)
        Me.jahrubersichtData230.Name = "jahrubersichtData230"
        Me.jahrubersichtData230.ReadOnly = True
        Me.jahrubersichtData230.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData230.TabIndex = 89
        Me.jahrubersichtData230.TabStop = False
        '
        'jahrubersichtData203
        '
        Me.jahrubersichtData203.Location = New System.Drawing.Point(206, 68)
        Me.jahrubersichtData203.Name = "jahrubersichtData203"
        Me.jahrubersichtData203.ReadOnly = True
        Me.jahrubersichtData203.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData203.TabIndex = 88
        Me.jahrubersichtData203.TabStop = False
        '
        'jahrubersichtData204
        '
        Me.jahrubersichtData204.Location = New System.Drawing.Point(206, 88)
        Me.jahrubersichtData204.Name = "jahrubersichtData204"
        Me.jahrubersichtData204.ReadOnly = True
        Me.jahrubersichtData204.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData204.TabIndex = 87
        Me.jahrubersichtData204.TabStop = False
        '
        'jahrubersichtData205
        '
        Me.jahrubersichtData205.Location = New System.Drawing.Point(206, 108)
        Me.jahrubersichtData205.Name = "jahrubersichtData205"
        Me.jahrubersichtData205.ReadOnly = True
        Me.jahrubersichtData205.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData205.TabIndex = 86
        Me.jahrubersichtData205.TabStop = False
        '
        'jahrubersichtData206
        '
        Me.jahrubersichtData206.Location = New System.Drawing.Point(206, 128)
        Me.jahrubersichtData206.Name = "jahrubersichtData206"
        Me.jahrubersichtData206.ReadOnly = True
        Me.jahrubersichtData206.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData206.TabIndex = 85
        Me.jahrubersichtData206.TabStop = False
        '
        'jahrubersichtData207
        '
        Me.jahrubersichtData207.Location = New System.Drawing.Point(206, 148)
        Me.jahrubersichtData207.Name = "jahrubersichtData207"
        Me.jahrubersichtData207.ReadOnly = True
        Me.jahrubersichtData207.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData207.TabIndex = 84
        Me.jahrubersichtData207.TabStop = False
        '
        'jahrubersichtData208
        '
        Me.jahrubersichtData208.Location = New System.Drawing.Point(206, 168)
        Me.jahrubersichtData208.Name = "jahrubersichtData208"
        Me.jahrubersichtData208.ReadOnly = True
        Me.jahrubersichtData208.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData208.TabIndex = 83
        Me.jahrubersichtData208.TabStop = False
        '
        'jahrubersichtData209
        '
        Me.jahrubersichtData209.Location = New System.Drawing.Point(206, 188)
        Me.jahrubersichtData209.Name = "jahrubersichtData209"
        Me.jahrubersichtData209.ReadOnly = True
        Me.jahrubersichtData209.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData209.TabIndex = 82
        Me.jahrubersichtData209.TabStop = False
        '
        'jahrubersichtData210
        '
        Me.jahrubersichtData210.Location = New System.Drawing.Point(206, 208)
        Me.jahrubersichtData210.Name = "jahrubersichtData210"
        Me.jahrubersichtData210.ReadOnly = True
        Me.jahrubersichtData210.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData210.TabIndex = 81
        Me.jahrubersichtData210.TabStop = False
        '
        'jahrubersichtData211
        '
        Me.jahrubersichtData211.Location = New System.Drawing.Point(206, 228)
        Me.jahrubersichtData211.Name = "jahrubersichtData211"
        Me.jahrubersichtData211.ReadOnly = True
        Me.jahrubersichtData211.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData211.TabIndex = 80
        Me.jahrubersichtData211.TabStop = False
        '
        'jahrubersichtData212
        '
        Me.jahrubersichtData212.Location = New System.Drawing.Point(206, 248)
        Me.jahrubersichtData212.Name = "jahrubersichtData212"
        Me.jahrubersichtData212.ReadOnly = True
        Me.jahrubersichtData212.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData212.TabIndex = 79
        Me.jahrubersichtData212.TabStop = False
        '
        'jahrubersichtData213
        '
        Me.jahrubersichtData213.Location = New System.Drawing.Point(206, 268)
        Me.jahrubersichtData213.Name = "jahrubersichtData213"
        Me.jahrubersichtData213.ReadOnly = True
        Me.jahrubersichtData213.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData213.TabIndex = 78
        Me.jahrubersichtData213.TabStop = False
        '
        'jahrubersichtData214
        '
        Me.jahrubersichtData214.Location = New System.Drawing.Point(206, 288)
        Me.jahrubersichtData214.Name = "jahrubersichtData214"
        Me.jahrubersichtData214.ReadOnly = True
        Me.jahrubersichtData214.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData214.TabIndex = 77
        Me.jahrubersichtData214.TabStop = False
        '
        'jahrubersichtData215
        '
        Me.jahrubersichtData215.Location = New System.Drawing.Point(206, 308)
        Me.jahrubersichtData215.Name = "jahrubersichtData215"
        Me.jahrubersichtData215.ReadOnly = True
        Me.jahrubersichtData215.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData215.TabIndex = 76
        Me.jahrubersichtData215.TabStop = False
        '
        'jahrubersichtData216
        '
        Me.jahrubersichtData216.Location = New System.Drawing.Point(206, 328)
        Me.jahrubersichtData216.Name = "jahrubersichtData216"
        Me.jahrubersichtData216.ReadOnly = True
        Me.jahrubersichtData216.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData216.TabIndex = 75
        Me.jahrubersichtData216.TabStop = False
        '
        'jahrubersichtData217
        '
        Me.jahrubersichtData217.Location = New System.Drawing.Point(206, 348)
        Me.jahrubersichtData217.Name = "jahrubersichtData217"
        Me.jahrubersichtData217.ReadOnly = True
        Me.jahrubersichtData217.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData217.TabIndex = 74
        Me.jahrubersichtData217.TabStop = False
        '
        'jahrubersichtData218
        '
        Me.jahrubersichtData218.Location = New System.Drawing.Point(206, 368)
        Me.jahrubersichtData218.Name = "jahrubersichtData218"
        Me.jahrubersichtData218.ReadOnly = True
        Me.jahrubersichtData218.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData218.TabIndex = 73
        Me.jahrubersichtData218.TabStop = False
        '
        'jahrubersichtData219
        '
        Me.jahrubersichtData219.Location = New System.Drawing.Point(206, 388)
        Me.jahrubersichtData219.Name = "jahrubersichtData219"
        Me.jahrubersichtData219.ReadOnly = True
        Me.jahrubersichtData219.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData219.TabIndex = 72
        Me.jahrubersichtData219.TabStop = False
        '
        'jahrubersichtData220
        '
        Me.jahrubersichtData220.Location = New System.Drawing.Point(206, 408)
        Me.jahrubersichtData220.Name = "jahrubersichtData220"
        Me.jahrubersichtData220.ReadOnly = True
        Me.jahrubersichtData220.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData220.TabIndex = 71
        Me.jahrubersichtData220.TabStop = False
        '
        'jahrubersichtData221
        '
        Me.jahrubersichtData221.Location = New System.Drawing.Point(206, 428)
        Me.jahrubersichtData221.Name = "jahrubersichtData221"
        Me.jahrubersichtData221.ReadOnly = True
        Me.jahrubersichtData221.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData221.TabIndex = 70
        Me.jahrubersichtData221.TabStop = False
        '
        'jahrubersichtData222
        '
        Me.jahrubersichtData222.Location = New System.Drawing.Point(206, 448)
        Me.jahrubersichtData222.Name = "jahrubersichtData222"
        Me.jahrubersichtData222.ReadOnly = True
        Me.jahrubersichtData222.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData222.TabIndex = 69
        Me.jahrubersichtData222.TabStop = False
        '
        'jahrubersichtData223
        '
        Me.jahrubersichtData223.Location = New System.Drawing.Point(206, 468)
        Me.jahrubersichtData223.Name = "jahrubersichtData223"
        Me.jahrubersichtData223.ReadOnly = True
        Me.jahrubersichtData223.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData223.TabIndex = 68
        Me.jahrubersichtData223.TabStop = False
        '
        'jahrubersichtData224
        '
        Me.jahrubersichtData224.Location = New System.Drawing.Point(206, 488)
        Me.jahrubersichtData224.Name = "jahrubersichtData224"
        Me.jahrubersichtData224.ReadOnly = True
        Me.jahrubersichtData224.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData224.TabIndex = 67
        Me.jahrubersichtData224.TabStop = False
        '
        'jahrubersichtData225
        '
        Me.jahrubersichtData225.Location = New System.Drawing.Point(206, 508)
        Me.jahrubersichtData225.Name = "jahrubersichtData225"
        Me.jahrubersichtData225.ReadOnly = True
        Me.jahrubersichtData225.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData225.TabIndex = 66
        Me.jahrubersichtData225.TabStop = False
        '
        'jahrubersichtData226
        '
        Me.jahrubersichtData226.Location = New System.Drawing.Point(206, 528)
        Me.jahrubersichtData226.Name = "jahrubersichtData226"
        Me.jahrubersichtData226.ReadOnly = True
        Me.jahrubersichtData226.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData226.TabIndex = 65
        Me.jahrubersichtData226.TabStop = False
        '
        'jahrubersichtData227
        '
        Me.jahrubersichtData227.Location = New System.Drawing.Point(206, 548)
        Me.jahrubersichtData227.Name = "jahrubersichtData227"
        Me.jahrubersichtData227.ReadOnly = True
        Me.jahrubersichtData227.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData227.TabIndex = 64
        Me.jahrubersichtData227.TabStop = False
        '
        'jahrubersichtData228
        '
        Me.jahrubersichtData228.Location = New System.Drawing.Point(206, 568)
        Me.jahrubersichtData228.Name = "jahrubersichtData228"
        Me.jahrubersichtData228.ReadOnly = True
        Me.jahrubersichtData228.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData228.TabIndex = 63
        Me.jahrubersichtData228.TabStop = False
        '
        'jahrubersichtData202
        '
        Me.jahrubersichtData202.Location = New System.Drawing.Point(206, 48)
        Me.jahrubersichtData202.Name = "jahrubersichtData202"
        Me.jahrubersichtData202.ReadOnly = True
        Me.jahrubersichtData202.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData202.TabIndex = 62
        Me.jahrubersichtData202.TabStop = False
        '
        'jahrubersichtData201
        '
        Me.jahrubersichtData201.Location = New System.Drawing.Point(206, 28)
        Me.jahrubersichtData201.Name = "jahrubersichtData201"
        Me.jahrubersichtData201.ReadOnly = True
        Me.jahrubersichtData201.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData201.TabIndex = 61
        Me.jahrubersichtData201.TabStop = False
        '
        'jahrubersichtData331
        '
        Me.jahrubersichtData331.Location = New System.Drawing.Point(402, 628)
        Me.jahrubersichtData331.Name = "jahrubersichtData331"
        Me.jahrubersichtData331.ReadOnly = True
        Me.jahrubersichtData331.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData331.TabIndex = 122
        Me.jahrubersichtData331.TabStop = False
        '
        'jahrubersichtData329
        '
        Me.jahrubersichtData329.Location = New System.Drawing.Point(402, 588)
        Me.jahrubersichtData329.Name = "jahrubersichtData329"
        Me.jahrubersichtData329.ReadOnly = True
        Me.jahrubersichtData329.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData329.TabIndex = 121
        Me.jahrubersichtData329.TabStop = False
        '
        'jahrubersichtData330
        '
        Me.jahrubersichtData330.Location = New System.Drawing.Point(402, 608)
        Me.jahrubersichtData330.Name = "jahrubersichtData330"
        Me.jahrubersichtData330.ReadOnly = True
        Me.jahrubersichtData330.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData330.TabIndex = 120
        Me.jahrubersichtData330.TabStop = False
        '
        'jahrubersichtData303
        '
        Me.jahrubersichtData303.Location = New System.Drawing.Point(402, 68)
        Me.jahrubersichtData303.Name = "jahrubersichtData303"
        Me.jahrubersichtData303.ReadOnly = True
        Me.jahrubersichtData303.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData303.TabIndex = 119
        Me.jahrubersichtData303.TabStop = False
        '
        'jahrubersichtData304
        '
        Me.jahrubersichtData304.Location = New System.Drawing.Point(402, 88)
        Me.jahrubersichtData304.Name = "jahrubersichtData304"
        Me.jahrubersichtData304.ReadOnly = True
        Me.jahrubersichtData304.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData304.TabIndex = 118
        Me.jahrubersichtData304.TabStop = False
        '
        'jahrubersichtData305
        '
        Me.jahrubersichtData305.Location = New System.Drawing.Point(402, 108)
        Me.jahrubersichtData305.Name = "jahrubersichtData305"
        Me.jahrubersichtData305.ReadOnly = True
        Me.jahrubersichtData305.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData305.TabIndex = 117
        Me.jahrubersichtData305.TabStop = False
        '
        'jahrubersichtData306
        '
        Me.jahrubersichtData306.Location = New System.Drawing.Point(402, 128)
        Me.jahrubersichtData306.Name = "jahrubersichtData306"
        Me.jahrubersichtData306.ReadOnly = True
        Me.jahrubersichtData306.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData306.TabIndex = 116
        Me.jahrubersichtData306.TabStop = False
        '
        'jahrubersichtData307
        '
        Me.jahrubersichtData307.Location = New System.Drawing.Point(402, 148)
        Me.jahrubersichtData307.Name = "jahrubersichtData307"
        Me.jahrubersichtData307.ReadOnly = True
        Me.jahrubersichtData307.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData307.TabIndex = 115
        Me.jahrubersichtData307.TabStop = False
        '
        'jahrubersichtData308
        '
        Me.jahrubersichtData308.Location = New System.Drawing.Point(402, 168)
        Me.jahrubersichtData308.Name = "jahrubersichtData308"
        Me.jahrubersichtData308.ReadOnly = True
        Me.jahrubersichtData308.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData308.TabIndex = 114
        Me.jahrubersichtData308.TabStop = False
        '
        'jahrubersichtData309
        '
        Me.jahrubersichtData309.Location = New System.Drawing.Point(402, 188)
        Me.jahrubersichtData309.Name = "jahrubersichtData309"
        Me.jahrubersichtData309.ReadOnly = True
        Me.jahrubersichtData309.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData309.TabIndex = 113
        Me.jahrubersichtData309.TabStop = False
        '
        'jahrubersichtData310
        '
        Me.jahrubersichtData310.Location = New System.Drawing.Point(402, 208)
        Me.jahrubersichtData310.Name = "jahrubersichtData310"
        Me.jahrubersichtData310.ReadOnly = True
        Me.jahrubersichtData310.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData310.TabIndex = 112
        Me.jahrubersichtData310.TabStop = False
        '
        'jahrubersichtData311
        '
        Me.jahrubersichtData311.Location = New System.Drawing.Point(402, 228)
        Me.jahrubersichtData311.Name = "jahrubersichtData311"
        Me.jahrubersichtData311.ReadOnly = True
        Me.jahrubersichtData311.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData311.TabIndex = 111
        Me.jahrubersichtData311.TabStop = False
        '
        'jahrubersichtData312
        '
        Me.jahrubersichtData312.Location = New System.Drawing.Point(402, 248)
        Me.jahrubersichtData312.Name = "jahrubersichtData312"
        Me.jahrubersichtData312.ReadOnly = True
        Me.jahrubersichtData312.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData312.TabIndex = 110
        Me.jahrubersichtData312.TabStop = False
        '
        'jahrubersichtData313
        '
        Me.jahrubersichtData313.Location = New System.Drawing.Point(402, 268)
        Me.jahrubersichtData313.Name = "jahrubersichtData313"
        Me.jahrubersichtData313.ReadOnly = True
        Me.jahrubersichtData313.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData313.TabIndex = 109
        Me.jahrubersichtData313.TabStop = False
        '
        'jahrubersichtData314
        '
        Me.jahrubersichtData314.Location = New System.Drawing.Point(402, 288)
        Me.jahrubersichtData314.Name = "jahrubersichtData314"
        Me.jahrubersichtData314.ReadOnly = True
        Me.jahrubersichtData314.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData314.TabIndex = 108
        Me.jahrubersichtData314.TabStop = False
        '
        'jahrubersichtData315
        '
        Me.jahrubersichtData315.Location = New System.Drawing.Point(402, 308)
        Me.jahrubersichtData315.Name = "jahrubersichtData315"
        Me.jahrubersichtData315.ReadOnly = True
        Me.jahrubersichtData315.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData315.TabIndex = 107
        Me.jahrubersichtData315.TabStop = False
        '
        'jahrubersichtData316
        '
        Me.jahrubersichtData316.Location = New System.Drawing.Point(402, 328)
        Me.jahrubersichtData316.Name = "jahrubersichtData316"
        Me.jahrubersichtData316.ReadOnly = True
        Me.jahrubersichtData316.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData316.TabIndex = 106
        Me.jahrubersichtData316.TabStop = False
        '
        'jahrubersichtData317
        '
        Me.jahrubersichtData317.Location = New System.Drawing.Point(402, 348)
        Me.jahrubersichtData317.Name = "jahrubersichtData317"
        Me.jahrubersichtData317.ReadOnly = True
        Me.jahrubersichtData317.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData317.TabIndex = 105
        Me.jahrubersichtData317.TabStop = False
        '
        'jahrubersichtData318
        '
        Me.jahrubersichtData318.Location = New System.Drawing.Point(402, 368)
        Me.jahrubersichtData318.Name = "jahrubersichtData318"
        Me.jahrubersichtData318.ReadOnly = True
        Me.jahrubersichtData318.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData318.TabIndex = 104
        Me.jahrubersichtData318.TabStop = False
        '
        'jahrubersichtData319
        '
        Me.jahrubersichtData319.Location = New System.Drawing.Point(402, 388)
        Me.jahrubersichtData319.Name = "jahrubersichtData319"
        Me.jahrubersichtData319.ReadOnly = True
        Me.jahrubersichtData319.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData319.TabIndex = 103
        Me.jahrubersichtData319.TabStop = False
        '
        'jahrubersichtData320
        '
        Me.jahrubersichtData320.Location = New System.Drawing.Point(402, 408)
        Me.jahrubersichtData320.Name = "jahrubersichtData320"
        Me.jahrubersichtData320.ReadOnly = True
        Me.jahrubersichtData320.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData320.TabIndex = 102
        Me.jahrubersichtData320.TabStop = False
        '
        'jahrubersichtData321
        '
        Me.jahrubersichtData321.Location = New System.Drawing.Point(402, 428)
        Me.jahrubersichtData321.Name = "jahrubersichtData321"
        Me.jahrubersichtData321.ReadOnly = True
        Me.jahrubersichtData321.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData321.TabIndex = 101
        Me.jahrubersichtData321.TabStop = False
        '
        'jahrubersichtData322
        '
        Me.jahrubersichtData322.Location = New System.Drawing.Point(402, 448)
        Me.jahrubersichtData322.Name = "jahrubersichtData322"
        Me.jahrubersichtData322.ReadOnly = True
        Me.jahrubersichtData322.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData322.TabIndex = 100
        Me.jahrubersichtData322.TabStop = False
        '
        'jahrubersichtData323
        '
        Me.jahrubersichtData323.Location = New System.Drawing.Point(402, 468)
        Me.jahrubersichtData323.Name = "jahrubersichtData323"
        Me.jahrubersichtData323.ReadOnly = True
        Me.jahrubersichtData323.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData323.TabIndex = 99
        Me.jahrubersichtData323.TabStop = False
        '
        'jahrubersichtData324
        '
        Me.jahrubersichtData324.Location = New System.Drawing.Point(402, 488)
        Me.jahrubersichtData324.Name = "jahrubersichtData324"
        Me.jahrubersichtData324.ReadOnly = True
        Me.jahrubersichtData324.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData324.TabIndex = 98
        Me.jahrubersichtData324.TabStop = False
        '
        'jahrubersichtData325
        '
        Me.jahrubersichtData325.Location = New System.Drawing.Point(402, 508)
        Me.jahrubersichtData325.Name = "jahrubersichtData325"
        Me.jahrubersichtData325.ReadOnly = True
        Me.jahrubersichtData325.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData325.TabIndex = 97
        Me.jahrubersichtData325.TabStop = False
        '
        'jahrubersichtData326
        '
        Me.jahrubersichtData326.Location = New System.Drawing.Point(402, 528)
        Me.jahrubersichtData326.Name = "jahrubersichtData326"
        Me.jahrubersichtData326.ReadOnly = True
        Me.jahrubersichtData326.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData326.TabIndex = 96
        Me.jahrubersichtData326.TabStop = False
        '
        'jahrubersichtData327
        '
        Me.jahrubersichtData327.Location = New System.Drawing.Point(402, 548)
        Me.jahrubersichtData327.Name = "jahrubersichtData327"
        Me.jahrubersichtData327.ReadOnly = True
        Me.jahrubersichtData327.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData327.TabIndex = 95
        Me.jahrubersichtData327.TabStop = False
        '
        'jahrubersichtData328
        '
        Me.jahrubersichtData328.Location = New System.Drawing.Point(402, 568)
        Me.jahrubersichtData328.Name = "jahrubersichtData328"
        Me.jahrubersichtData328.ReadOnly = True
        Me.jahrubersichtData328.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData328.TabIndex = 94
        Me.jahrubersichtData328.TabStop = False
        '
        'jahrubersichtData302
        '
        Me.jahrubersichtData302.Location = New System.Drawing.Point(402, 48)
        Me.jahrubersichtData302.Name = "jahrubersichtData302"
        Me.jahrubersichtData302.ReadOnly = True
        Me.jahrubersichtData302.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData302.TabIndex = 93
        Me.jahrubersichtData302.TabStop = False
        '
        'jahrubersichtData301
        '
        Me.jahrubersichtData301.Location = New System.Drawing.Point(402, 28)
        Me.jahrubersichtData301.Name = "jahrubersichtData301"
        Me.jahrubersichtData301.ReadOnly = True
        Me.jahrubersichtData301.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData301.TabIndex = 92
        Me.jahrubersichtData301.TabStop = False
        '
        'jahrubersichtData431
        '
        Me.jahrubersichtData431.Location = New System.Drawing.Point(598, 628)
        Me.jahrubersichtData431.Name = "jahrubersichtData431"
        Me.jahrubersichtData431.ReadOnly = True
        Me.jahrubersichtData431.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData431.TabIndex = 153
        Me.jahrubersichtData431.TabStop = False
        '
        'jahrubersichtData429
        '
        Me.jahrubersichtData429.Location = New System.Drawing.Point(598, 588)
        Me.jahrubersichtData429.Name = "jahrubersichtData429"
        Me.jahrubersichtData429.ReadOnly = True
        Me.jahrubersichtData429.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData429.TabIndex = 152
        Me.jahrubersichtData429.TabStop = False
        '
        'jahrubersichtData430
        '
        Me.jahrubersichtData430.Location = New System.Drawing.Point(598, 608)
        Me.jahrubersichtData430.Name = "jahrubersichtData430"
        Me.jahrubersichtData430.ReadOnly = True
        Me.jahrubersichtData430.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData430.TabIndex = 151
        Me.jahrubersichtData430.TabStop = False
        '
        'jahrubersichtData403
        '
        Me.jahrubersichtData403.Location = New System.Drawing.Point(598, 68)
        Me.jahrubersichtData403.Name = "jahrubersichtData403"
        Me.jahrubersichtData403.ReadOnly = True
        Me.jahrubersichtData403.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData403.TabIndex = 150
        Me.jahrubersichtData403.TabStop = False
        '
        'jahrubersichtData404
        '
        Me.jahrubersichtData404.Location = New System.Drawing.Point(598, 88)
        Me.jahrubersichtData404.Name = "jahrubersichtData404"
        Me.jahrubersichtData404.ReadOnly = True
        Me.jahrubersichtData404.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData404.TabIndex = 149
        Me.jahrubersichtData404.TabStop = False
        '
        'jahrubersichtData405
        '
        Me.jahrubersichtData405.Location = New System.Drawing.Point(598, 108)
        Me.jahrubersichtData405.Name = "jahrubersichtData405"
        Me.jahrubersichtData405.ReadOnly = True
        Me.jahrubersichtData405.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData405.TabIndex = 148
        Me.jahrubersichtData405.TabStop = False
        '
        'jahrubersichtData406
        '
        Me.jahrubersichtData406.Location = New System.Drawing.Point(598, 128)
        Me.jahrubersichtData406.Name = "jahrubersichtData406"
        Me.jahrubersichtData406.ReadOnly = True
        Me.jahrubersichtData406.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData406.TabIndex = 147
        Me.jahrubersichtData406.TabStop = False
        '
        'jahrubersichtData407
        '
        Me.jahrubersichtData407.Location = New System.Drawing.Point(598, 148)
        Me.jahrubersichtData407.Name = "jahrubersichtData407"
        Me.jahrubersichtData407.ReadOnly = True
        Me.jahrubersichtData407.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData407.TabIndex = 146
        Me.jahrubersichtData407.TabStop = False
        '
        'jahrubersichtData408
        '
        Me.jahrubersichtData408.Location = New System.Drawing.Point(598, 168)
        Me.jahrubersichtData408.Name = "jahrubersichtData408"
        Me.jahrubersichtData408.ReadOnly = True
        Me.jahrubersichtData408.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData408.TabIndex = 145
        Me.jahrubersichtData408.TabStop = False
        '
        'jahrubersichtData409
        '
        Me.jahrubersichtData409.Location = New System.Drawing.Point(598, 188)
        Me.jahrubersichtData409.Name = "jahrubersichtData409"
        Me.jahrubersichtData409.ReadOnly = True
        Me.jahrubersichtData409.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData409.TabIndex = 144
        Me.jahrubersichtData409.TabStop = False
        '
        'jahrubersichtData410
        '
        Me.jahrubersichtData410.Location = New System.Drawing.Point(598, 208)
        Me.jahrubersichtData410.Name = "jahrubersichtData410"
        Me.jahrubersichtData410.ReadOnly = True
        Me.jahrubersichtData410.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData410.TabIndex = 143
        Me.jahrubersichtData410.TabStop = False
        '
        'jahrubersichtData411
        '
        Me.jahrubersichtData411.Location = New System.Drawing.Point(598, 228)
        Me.jahrubersichtData411.Name = "jahrubersichtData411"
        Me.jahrubersichtData411.ReadOnly = True
        Me.jahrubersichtData411.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData411.TabIndex = 142
        Me.jahrubersichtData411.TabStop = False
        '
        'jahrubersichtData412
        '
        Me.jahrubersichtData412.Location = New System.Drawing.Point(598, 248)
        Me.jahrubersichtData412.Name = "jahrubersichtData412"
        Me.jahrubersichtData412.ReadOnly = True
        Me.jahrubersichtData412.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData412.TabIndex = 141
        Me.jahrubersichtData412.TabStop = False
        '
        'jahrubersichtData413
        '
        Me.jahrubersichtData413.Location = New System.Drawing.Point(598, 268)
        Me.jahrubersichtData413.Name = "jahrubersichtData413"
        Me.jahrubersichtData413.ReadOnly = True
        Me.jahrubersichtData413.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData413.TabIndex = 140
        Me.jahrubersichtData413.TabStop = False
        '
        'jahrubersichtData414
        '
        Me.jahrubersichtData414.Location = New System.Drawing.Point(598, 288)
        Me.jahrubersichtData414.Name = "jahrubersichtData414"
        Me.jahrubersichtData414.ReadOnly = True
        Me.jahrubersichtData414.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData414.TabIndex = 139
        Me.jahrubersichtData414.TabStop = False
        '
        'jahrubersichtData415
        '
        Me.jahrubersichtData415.Location = New System.Drawing.Point(598, 308)
        Me.jahrubersichtData415.Name = "jahrubersichtData415"
        Me.jahrubersichtData415.ReadOnly = True
        Me.jahrubersichtData415.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData415.TabIndex = 138
        Me.jahrubersichtData415.TabStop = False
        '
        'jahrubersichtData416
        '
        Me.jahrubersichtData416.Location = New System.Drawing.Point(598, 328)
        Me.jahrubersichtData416.Name = "jahrubersichtData416"
        Me.jahrubersichtData416.ReadOnly = True
        Me.jahrubersichtData416.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData416.TabIndex = 137
        Me.jahrubersichtData416.TabStop = False
        '
        'jahrubersichtData417
        '
        Me.jahrubersichtData417.Location = New System.Drawing.Point(598, 348)
        Me.jahrubersichtData417.Name = "jahrubersichtData417"
        Me.jahrubersichtData417.ReadOnly = True
        Me.jahrubersichtData417.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData417.TabIndex = 136
        Me.jahrubersichtData417.TabStop = False
        '
        'jahrubersichtData418
        '
        Me.jahrubersichtData418.Location = New System.Drawing.Point(598, 368)
        Me.jahrubersichtData418.Name = "jahrubersichtData418"
        Me.jahrubersichtData418.ReadOnly = True
        Me.jahrubersichtData418.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData418.TabIndex = 135
        Me.jahrubersichtData418.TabStop = False
        '
        'jahrubersichtData419
        '
        Me.jahrubersichtData419.Location = New System.Drawing.Point(598, 388)
        Me.jahrubersichtData419.Name = "jahrubersichtData419"
        Me.jahrubersichtData419.ReadOnly = True
        Me.jahrubersichtData419.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData419.TabIndex = 134
        Me.jahrubersichtData419.TabStop = False
        '
        'jahrubersichtData420
        '
        Me.jahrubersichtData420.Location = New System.Drawing.Point(598, 408)
        Me.jahrubersichtData420.Name = "jahrubersichtData420"
        Me.jahrubersichtData420.ReadOnly = True
        Me.jahrubersichtData420.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData420.TabIndex = 133
        Me.jahrubersichtData420.TabStop = False
        '
        'jahrubersichtData421
        '
        Me.jahrubersichtData421.Location = New System.Drawing.Point(598, 428)
        Me.jahrubersichtData421.Name = "jahrubersichtData421"
        Me.jahrubersichtData421.ReadOnly = True
        Me.jahrubersichtData421.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData421.TabIndex = 132
        Me.jahrubersichtData421.TabStop = False
        '
        'jahrubersichtData422
        '
        Me.jahrubersichtData422.Location = New System.Drawing.Point(598, 448)
        Me.jahrubersichtData422.Name = "jahrubersichtData422"
        Me.jahrubersichtData422.ReadOnly = True
        Me.jahrubersichtData422.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData422.TabIndex = 131
        Me.jahrubersichtData422.TabStop = False
        '
        'jahrubersichtData423
        '
        Me.jahrubersichtData423.Location = New System.Drawing.Point(598, 468)
        Me.jahrubersichtData423.Name = "jahrubersichtData423"
        Me.jahrubersichtData423.ReadOnly = True
        Me.jahrubersichtData423.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData423.TabIndex = 130
        Me.jahrubersichtData423.TabStop = False
        '
        'jahrubersichtData424
        '
        Me.jahrubersichtData424.Location = New System.Drawing.Point(598, 488)
        Me.jahrubersichtData424.Name = "jahrubersichtData424"
        Me.jahrubersichtData424.ReadOnly = True
        Me.jahrubersichtData424.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData424.TabIndex = 129
        Me.jahrubersichtData424.TabStop = False
        '
        'jahrubersichtData425
        '
        Me.jahrubersichtData425.Location = New System.Drawing.Point(598, 508)
        Me.jahrubersichtData425.Name = "jahrubersichtData425"
        Me.jahrubersichtData425.ReadOnly = True
        Me.jahrubersichtData425.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData425.TabIndex = 128
        Me.jahrubersichtData425.TabStop = False
        '
        'jahrubersichtData426
        '
        Me.jahrubersichtData426.Location = New System.Drawing.Point(598, 528)
        Me.jahrubersichtData426.Name = "jahrubersichtData426"
        Me.jahrubersichtData426.ReadOnly = True
        Me.jahrubersichtData426.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData426.TabIndex = 127
        Me.jahrubersichtData426.TabStop = False
        '
        'jahrubersichtData427
        '
        Me.jahrubersichtData427.Location = New System.Drawing.Point(598, 548)
        Me.jahrubersichtData427.Name = "jahrubersichtData427"
        Me.jahrubersichtData427.ReadOnly = True
        Me.jahrubersichtData427.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData427.TabIndex = 126
        Me.jahrubersichtData427.TabStop = False
        '
        'jahrubersichtData428
        '
        Me.jahrubersichtData428.Location = New System.Drawing.Point(598, 568)
        Me.jahrubersichtData428.Name = "jahrubersichtData428"
        Me.jahrubersichtData428.ReadOnly = True
        Me.jahrubersichtData428.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData428.TabIndex = 125
        Me.jahrubersichtData428.TabStop = False
        '
        'jahrubersichtData402
        '
        Me.jahrubersichtData402.Location = New System.Drawing.Point(598, 48)
        Me.jahrubersichtData402.Name = "jahrubersichtData402"
        Me.jahrubersichtData402.ReadOnly = True
        Me.jahrubersichtData402.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData402.TabIndex = 124
        Me.jahrubersichtData402.TabStop = False
        '
        'jahrubersichtData401
        '
        Me.jahrubersichtData401.Location = New System.Drawing.Point(598, 28)
        Me.jahrubersichtData401.Name = "jahrubersichtData401"
        Me.jahrubersichtData401.ReadOnly = True
        Me.jahrubersichtData401.Size = New System.Drawing.Size(191, 20)
        Me.jahrubersichtData401.TabIndex = 123
        Me.jahrubersichtData401.TabStop = False
        '
        'jahrubersichtRechts
        '
        Me.jahrubersichtRechts.BackColor = System.Drawing.SystemColors.Control
        Me.jahrubersichtRechts.Cursor = System.Windows.Forms.Cursors.Default
        Me.jahrubersichtRechts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.jahrubersichtRechts.Location = New System.Drawing.Point(911, 535)
        Me.jahrubersichtRechts.Name = "jahrubersichtRechts"
        Me.jahrubersichtRechts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.jahrubersichtRechts.Size = New System.Drawing.Size(50, 25)
        Me.jahrubersichtRechts.TabIndex = 21
        Me.jahrubersichtRechts.Text = ">>"
        Me.ToolTip1.SetToolTip(Me.jahrubersichtRechts, "Anzeige einen Monat vorwärts blättern")
        Me.jahrubersichtRechts.UseVisualStyleBackColor = True
        '
        'jahrubersichtLinks
        '
        Me.jahrubersichtLinks.BackColor = System.Drawing.SystemColors.Control
        Me.jahrubersichtLinks.Cursor = System.Windows.Forms.Cursors.Default
        Me.jahrubersichtLinks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.jahrubersichtLinks.Location = New System.Drawing.Point(843, 535)
        Me.jahrubersichtLinks.Name = "jahrubersichtLinks"
        Me.jahrubersichtLinks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.jahrubersichtLinks.Size = New System.Drawing.Size(50, 25)
        Me.jahrubersichtLinks.TabIndex = 20
        Me.jahrubersichtLinks.Text = "<<"
        Me.ToolTip1.SetToolTip(Me.jahrubersichtLinks, "Anzeige einen Monat rückwärts blättern")
        Me.jahrubersichtLinks.UseVisualStyleBackColor = True
        '
        'JahrUbersicht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1007, 652)
        Me.ControlBox = False
        Me.Controls.Add(Me.jahrubersichtLinks)
        Me.Controls.Add(Me.jahrubersichtRechts)
        Me.Controls.Add(Me.jahrubersichtData431)
        Me.Controls.Add(Me.jahrubersichtData429)
        Me.Controls.Add(Me.jahrubersichtData430)
        Me.Controls.Add(Me.jahrubersichtData403)
        Me.Controls.Add(Me.jahrubersichtData404)
        Me.Controls.Add(Me.jahrubersichtData405)
        Me.Controls.Add(Me.jahrubersichtData406)
        Me.Controls.Add(Me.jahrubersichtData407)
        Me.Controls.Add(Me.jahrubersichtData408)
        Me.Controls.Add(Me.jahrubersichtData409)
        Me.Controls.Add(Me.jahrubersichtData410)
        Me.Controls.Add(Me.jahrubersichtData411)
        Me.Controls.Add(Me.jahrubersichtData412)
        Me.Controls.Add(Me.jahrubersichtData413)
        Me.Controls.Add(Me.jahrubersichtData414)
        Me.Controls.Add(Me.jahrubersichtData415)
        Me.Controls.Add(Me.jahrubersichtData416)
        Me.Controls.Add(Me.jahrubersichtData417)
        Me.Controls.Add(Me.jahrubersichtData418)
        Me.Controls.Add(Me.jahrubersichtData419)
        Me.Controls.Add(Me.jahrubersichtData420)
        Me.Controls.Add(Me.jahrubersichtData421)
        Me.Controls.Add(Me.jahrubersichtData422)
        Me.Controls.Add(Me.jahrubersichtData423)
        Me.Controls.Add(Me.jahrubersichtData424)
        Me.Controls.Add(Me.jahrubersichtData425)
        Me.Controls.Add(Me.jahrubersichtData426)
        Me.Controls.Add(Me.jahrubersichtData427)
        Me.Controls.Add(Me.jahrubersichtData428)
        Me.Controls.Add(Me.jahrubersichtData402)
        Me.Controls.Add(Me.jahrubersichtData401)
        Me.Controls.Add(Me.jahrubersichtData331)
        Me.Controls.Add(Me.jahrubersichtData329)
        Me.Controls.Add(Me.jahrubersichtData330)
        Me.Controls.Add(Me.jahrubersichtData303)
        Me.Controls.Add(Me.jahrubersichtData304)
        Me.Controls.Add(Me.jahrubersichtData305)
        Me.Controls.Add(Me.jahrubersichtData306)
        Me.Controls.Add(Me.jahrubersichtData307)
        Me.Controls.Add(Me.jahrubersichtData308)
        Me.Controls.Add(Me.jahrubersichtData309)
        Me.Controls.Add(Me.jahrubersichtData310)
        Me.Controls.Add(Me.jahrubersichtData311)
        Me.Controls.Add(Me.jahrubersichtData312)
        Me.Controls.Add(Me.jahrubersichtData313)
        Me.Controls.Add(Me.jahrubersichtData314)
        Me.Controls.Add(Me.jahrubersichtData315)
        Me.Controls.Add(Me.jahrubersichtData316)
        Me.Controls.Add(Me.jahrubersichtData317)
        Me.Controls.Add(Me.jahrubersichtData318)
        Me.Controls.Add(Me.jahrubersichtData319)
        Me.Controls.Add(Me.jahrubersichtData320)
        Me.Controls.Add(Me.jahrubersichtData321)
        Me.Controls.Add(Me.jahrubersichtData322)
        Me.Controls.Add(Me.jahrubersichtData323)
        Me.Controls.Add(Me.jahrubersichtData324)
        Me.Controls.Add(Me.jahrubersichtData325)
        Me.Controls.Add(Me.jahrubersichtData326)
        Me.Controls.Add(Me.jahrubersichtData327)
        Me.Controls.Add(Me.jahrubersichtData328)
        Me.Controls.Add(Me.jahrubersichtData302)
        Me.Controls.Add(Me.jahrubersichtData301)
        Me.Controls.Add(Me.jahrubersichtData231)
        Me.Controls.Add(Me.jahrubersichtData229)
        Me.Controls.Add(Me.jahrubersichtData230)
        Me.Controls.Add(Me.jahrubersichtData203)
        Me.Controls.Add(Me.jahrubersichtData204)
        Me.Controls.Add(Me.jahrubersichtData205)
        Me.Controls.Add(Me.jahrubersichtData206)
        Me.Controls.Add(Me.jahrubersichtData207)
        Me.Controls.Add(Me.jahrubersichtData208)
        Me.Controls.Add(Me.jahrubersichtData209)
        Me.Controls.Add(Me.jahrubersichtData210)
        Me.Controls.Add(Me.jahrubersichtData211)
        Me.Controls.Add(Me.jahrubersichtData212)
        Me.Controls.Add(Me.jahrubersichtData213)
        Me.Controls.Add(Me.jahrubersichtData214)
        Me.Controls.Add(Me.jahrubersichtData215)
        Me.Controls.Add(Me.jahrubersichtData216)
        Me.Controls.Add(Me.jahrubersichtData217)
        Me.Controls.Add(Me.jahrubersichtData218)
        Me.Controls.Add(Me.jahrubersichtData219)
        Me.Controls.Add(Me.jahrubersichtData220)
        Me.Controls.Add(Me.jahrubersichtData221)
        Me.Controls.Add(Me.jahrubersichtData222)
        Me.Controls.Add(Me.jahrubersichtData223)
        Me.Controls.Add(Me.jahrubersichtData224)
        Me.Controls.Add(Me.jahrubersichtData225)
        Me.Controls.Add(Me.jahrubersichtData226)
        Me.Controls.Add(Me.jahrubersichtData227)
        Me.Controls.Add(Me.jahrubersichtData228)
        Me.Controls.Add(Me.jahrubersichtData202)
        Me.Controls.Add(Me.jahrubersichtData201)
        Me.Controls.Add(Me.jahrubersichtData131)
        Me.Controls.Add(Me.jahrubersichtData129)
        Me.Controls.Add(Me.jahrubersichtData130)
        Me.Controls.Add(Me.jahrubersichtData103)
        Me.Controls.Add(Me.jahrubersichtData104)
        Me.Controls.Add(Me.jahrubersichtData105)
        Me.Controls.Add(Me.jahrubersichtData106)
        Me.Controls.Add(Me.jahrubersichtData107)
        Me.Controls.Add(Me.jahrubersichtData108)
        Me.Controls.Add(Me.jahrubersichtData109)
        Me.Controls.Add(Me.jahrubersichtData110)
        Me.Controls.Add(Me.jahrubersichtData111)
        Me.Controls.Add(Me.jahrubersichtData112)
        Me.Controls.Add(Me.jahrubersichtData113)
        Me.Controls.Add(Me.jahrubersichtData114)
        Me.Controls.Add(Me.jahrubersichtData115)
        Me.Controls.Add(Me.jahrubersichtData116)
        Me.Controls.Add(Me.jahrubersichtData117)
        Me.Controls.Add(Me.jahrubersichtData118)
        Me.Controls.Add(Me.jahrubersichtData119)
        Me.Controls.Add(Me.jahrubersichtData120)
        Me.Controls.Add(Me.jahrubersichtData121)
        Me.Controls.Add(Me.jahrubersichtData122)
        Me.Controls.Add(Me.jahrubersichtData123)
        Me.Controls.Add(Me.jahrubersichtData124)
        Me.Controls.Add(Me.jahrubersichtData125)
        Me.Controls.Add(Me.jahrubersichtData126)
        Me.Controls.Add(Me.jahrubersichtData127)
        Me.Controls.Add(Me.jahrubersichtData128)
        Me.Controls.Add(Me.jahrubersichtData400)
        Me.Controls.Add(Me.jahrubersichtData300)
        Me.Controls.Add(Me.jahrubersichtData200)
        Me.Controls.Add(Me.jahrubersichtData102)
        Me.Controls.Add(Me.jahrubersichtData101)
        Me.Controls.Add(Me.jahrubersichtData100)
        Me.Controls.Add(Me.jahrubersichtProgressBar)
        Me.Controls.Add(Me.jahrubersichtEnddatum)
        Me.Controls.Add(Me.jahrubersichtStartdatum)
        Me.Controls.Add(Me.jahrubersichtLoschenButton)
        Me.Controls.Add(Me.jahrubersichtSpeichernButton)
        Me.Controls.Add(Me.jahrubersichtEintragenButton)
        Me.Controls.Add(Me.jahrubersichtEintrag)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "JahrUbersicht"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jahresübersicht freie Tage"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
