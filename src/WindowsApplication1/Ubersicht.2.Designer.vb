Namespace WindowsApplication1
Partial Class Ubersicht
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ubersicht))
        Me.ubersichtStopuhrZeit = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_1 = New System.Windows.Forms.TextBox
        Me.ubersichtDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.ubersichtKatName_1 = New System.Windows.Forms.Label
        Me.ubersichtKatProzent_1 = New System.Windows.Forms.Label
        Me.ubersichtKatProzent_2 = New System.Windows.Forms.Label
        Me.ubersichtKatName_2 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_2 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_4 = New System.Windows.Forms.Label
        Me.ubersichtKatName_4 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_4 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_3 = New System.Windows.Forms.Label
        Me.ubersichtKatName_3 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_3 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_8 = New System.Windows.Forms.Label
        Me.ubersichtKatName_8 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_8 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_7 = New System.Windows.Forms.Label
        Me.ubersichtKatName_7 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_7 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_6 = New System.Windows.Forms.Label
        Me.ubersichtKatName_6 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_6 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_5 = New System.Windows.Forms.Label
        Me.ubersichtKatName_5 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_5 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_0 = New System.Windows.Forms.Label
        Me.ubersichtKatName_0 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_0 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_11 = New System.Windows.Forms.Label
        Me.ubersichtKatName_11 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_11 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_10 = New System.Windows.Forms.Label
        Me.ubersichtKatName_10 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_10 = New System.Windows.Forms.TextBox
        Me.ubersichtKatProzent_9 = New System.Windows.Forms.Label
        Me.ubersichtKatName_9 = New System.Windows.Forms.Label
        Me.ubersichtKatZeit_9 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTotal_0 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTag_0 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTotal_8 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTag_8 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTotal_7 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTag_7 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTotal_6 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTag_6 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTotal_5 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTag_5 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTotal_4 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTag_4 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTotal_3 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTag_3 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTotal_2 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTag_2 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTotal_1 = New System.Windows.Forms.TextBox
        Me.ubersichtUKatTag_1 = New System.Windows.Forms.TextBox
        Me.ubersichtTotalKat = New System.Windows.Forms.TextBox
        Me.ubersichtTotalJahr = New System.Windows.Forms.TextBox
        Me.ubersichtTotalHeute = New System.Windows.Forms.TextBox
        Me.ubersichtUberzeitJahr = New System.Windows.Forms.TextBox
        Me.ubersichtUberzeitWoche = New System.Windows.Forms.TextBox
        Me.ubersichtUberzeitHeute = New System.Windows.Forms.TextBox
        Me.ubersichtTotalKatKatname = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ubersichtSollZeit = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ubersichtEndeButton = New System.Windows.Forms.Button
        Me.ubersichtEingabeZeit = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ubersichtEingabeStartzeit = New System.Windows.Forms.TextBox
        Me.ubersichtEingabeEndzeit = New System.Windows.Forms.TextBox
        Me.ubersichtEingabeKatName = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.ubersichtGruppe1 = New System.Windows.Forms.GroupBox
        Me.ubersichtEingabeWiederholenButton = New System.Windows.Forms.Button
        Me.ubersichtEingabeMinusButton = New System.Windows.Forms.Button
        Me.ubersichtEingabePlusButton = New System.Windows.Forms.Button
        Me.ubersichtGruppe3 = New System.Windows.Forms.GroupBox
        Me.ubersichtHeuteButton = New System.Windows.Forms.Button
        Me.ubersichtTagesNotizen = New System.Windows.Forms.TextBox
        Me.ubersichtTagesNotizenSuchen = New System.Windows.Forms.TextBox
        Me.ubersichtTagesNotizenSuchenButton = New System.Windows.Forms.Button
        Me.ubersichtGruppe2 = New System.Windows.Forms.GroupBox
        Me.ubersichtProgressBar = New System.Windows.Forms.ProgressBar
        Me.ubersichtBackupButton = New System.Windows.Forms.Button
        Me.ubersichtExportButton = New System.Windows.Forms.Button
        Me.ubersichtEinstellungenButton = New System.Windows.Forms.Button
        Me.ubersichtZeit = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.ubersichtWoche = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.ubersichtFreieTage = New System.Windows.Forms.TextBox
        Me.ubersichtFreieTageButton = New System.Windows.Forms.Button
        Me.ubersichtGruppe6 = New System.Windows.Forms.GroupBox
        Me.ubersichtStartStopButton_1 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_3 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_2 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_4 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_5 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_6 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_7 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_8 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_9 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_10 = New System.Windows.Forms.Button
        Me.ubersichtStartStopButton_11 = New System.Windows.Forms.Button
        Me.ubersichtGruppe5 = New System.Windows.Forms.GroupBox
        Me.ubersichtTagPlus = New System.Windows.Forms.Button
        Me.ubersichtTagMinus = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ubersichtLizenzName = New System.Windows.Forms.Label
        Me.ubersichtTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ubersichtUKatName_1 = New System.Windows.Forms.Label
        Me.ubersichtUKatName_2 = New System.Windows.Forms.Label
        Me.ubersichtUKatName_3 = New System.Windows.Forms.Label
        Me.ubersichtUKatName_4 = New System.Windows.Forms.Label
        Me.ubersichtUKatName_5 = New System.Windows.Forms.Label
        Me.ubersichtUKatName_6 = New System.Windows.Forms.Label
        Me.ubersichtUKatName_7 = New System.Windows.Forms.Label
        Me.ubersichtUKatName_8 = New System.Windows.Forms.Label
        Me.ubersichtUKatName_0 = New System.Windows.Forms.Label
        Me.ubersichtUKatKatname = New System.Windows.Forms.Label
        Me.ubersichtOption_3 = New System.Windows.Forms.RadioButton
        Me.ubersichtOption_1 = New System.Windows.Forms.RadioButton
        Me.ubersichtOption_2 = New System.Windows.Forms.RadioButton
        Me.ubersichtOption_4 = New System.Windows.Forms.RadioButton
        Me.ubersichtOption_5 = New System.Windows.Forms.RadioButton
        Me.ubersichtOption_6 = New System.Windows.Forms.RadioButton
        Me.ubersichtOption_7 = New System.Windows.Forms.RadioButton
        Me.ubersichtOption_8 = New System.Windows.Forms.RadioButton
        Me.ubersichtGruppe7 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ubersichtGruppe4 = New System.Windows.Forms.GroupBox
        Me.ubersichtStopuhrLoschenButton = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ubersichtGruppe1.SuspendLayout()
        Me.ubersichtGruppe3.SuspendLayout()
        Me.ubersichtGruppe2.SuspendLayout()
        Me.ubersichtGruppe6.SuspendLayout()
        Me.ubersichtGruppe5.SuspendLayout()
        Me.ubersichtGruppe7.SuspendLayout()
        Me.ubersichtGruppe4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ubersichtStopuhrZeit
        '
        Me.ubersichtStopuhrZeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtStopuhrZeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ubersichtStopuhrZeit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtStopuhrZeit.Enabled = False
        Me.ubersichtStopuhrZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStopuhrZeit.ForeColor = System.Drawing.Color.Black
        Me.ubersichtStopuhrZeit.Location = New System.Drawing.Point(173, 19)
        Me.ubersichtStopuhrZeit.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStopuhrZeit.MaxLength = 0
        Me.ubersichtStopuhrZeit.Multiline = True
        Me.ubersichtStopuhrZeit.Name = "ubersichtStopuhrZeit"
        Me.ubersichtStopuhrZeit.ReadOnly = True
        Me.ubersichtStopuhrZeit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtStopuhrZeit.Size = New System.Drawing.Size(52, 26)
        Me.ubersichtStopuhrZeit.TabIndex = 160
        Me.ubersichtStopuhrZeit.TabStop = False
        Me.ubersichtStopuhrZeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(7, 20)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(166, 26)
        Me.Label15.TabIndex = 159
        Me.Label15.Text = "Stoppuhr"
        '
        'ubersichtKatZeit_1
        '
        Me.ubersichtKatZeit_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_1.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_1.CausesValidation = False
        Me.ubersichtKatZeit_1.Enabled = False
        Me.ubersichtKatZeit_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_1.Location = New System.Drawing.Point(274, 16)
        Me.ubersichtKatZeit_1.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_1.Multiline = True
        Me.ubersichtKatZeit_1.Name = "ubersichtKatZeit_1"
        Me.ubersichtKatZeit_1.ReadOnly = True
        Me.ubersichtKatZeit_1.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_1.TabIndex = 15
        Me.ubersichtKatZeit_1.TabStop = False
        Me.ubersichtKatZeit_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtDateTimePicker
        '
        Me.ubersichtDateTimePicker.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtDateTimePicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtDateTimePicker.Location = New System.Drawing.Point(33, 30)
        Me.ubersichtDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtDateTimePicker.Name = "ubersichtDateTimePicker"
        Me.ubersichtDateTimePicker.Size = New System.Drawing.Size(263, 26)
        Me.ubersichtDateTimePicker.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ubersichtDateTimePicker, "Datum der angezeigten Daten auswählen")
        '
        'ubersichtKatName_1
        '
        Me.ubersichtKatName_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_1.Location = New System.Drawing.Point(36, 102)
        Me.ubersichtKatName_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_1.Name = "ubersichtKatName_1"
        Me.ubersichtKatName_1.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_1.TabIndex = 3
        '
        'ubersichtKatProzent_1
        '
        Me.ubersichtKatProzent_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_1.Location = New System.Drawing.Point(217, 19)
        Me.ubersichtKatProzent_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_1.Name = "ubersichtKatProzent_1"
        Me.ubersichtKatProzent_1.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_1.TabIndex = 4
        Me.ubersichtKatProzent_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatProzent_2
        '
        Me.ubersichtKatProzent_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_2.Location = New System.Drawing.Point(217, 55)
        Me.ubersichtKatProzent_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_2.Name = "ubersichtKatProzent_2"
        Me.ubersichtKatProzent_2.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_2.TabIndex = 8
        Me.ubersichtKatProzent_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_2
        '
        Me.ubersichtKatName_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_2.Location = New System.Drawing.Point(36, 138)
        Me.ubersichtKatName_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_2.Name = "ubersichtKatName_2"
        Me.ubersichtKatName_2.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_2.TabIndex = 7
        '
        'ubersichtKatZeit_2
        '
        Me.ubersichtKatZeit_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_2.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_2.CausesValidation = False
        Me.ubersichtKatZeit_2.Enabled = False
        Me.ubersichtKatZeit_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_2.Location = New System.Drawing.Point(274, 51)
        Me.ubersichtKatZeit_2.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_2.Multiline = True
        Me.ubersichtKatZeit_2.Name = "ubersichtKatZeit_2"
        Me.ubersichtKatZeit_2.ReadOnly = True
        Me.ubersichtKatZeit_2.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_2.TabIndex = 16
        Me.ubersichtKatZeit_2.TabStop = False
        Me.ubersichtKatZeit_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_4
        '
        Me.ubersichtKatProzent_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_4.Location = New System.Drawing.Point(217, 127)
        Me.ubersichtKatProzent_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_4.Name = "ubersichtKatProzent_4"
        Me.ubersichtKatProzent_4.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_4.TabIndex = 16
        Me.ubersichtKatProzent_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_4
        '
        Me.ubersichtKatName_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_4.Location = New System.Drawing.Point(36, 210)
        Me.ubersichtKatName_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_4.Name = "ubersichtKatName_4"
        Me.ubersichtKatName_4.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_4.TabIndex = 15
        '
        'ubersichtKatZeit_4
        '
        Me.ubersichtKatZeit_4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_4.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_4.CausesValidation = False
        Me.ubersichtKatZeit_4.Enabled = False
        Me.ubersichtKatZeit_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_4.Location = New System.Drawing.Point(274, 123)
        Me.ubersichtKatZeit_4.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_4.Multiline = True
        Me.ubersichtKatZeit_4.Name = "ubersichtKatZeit_4"
        Me.ubersichtKatZeit_4.ReadOnly = True
        Me.ubersichtKatZeit_4.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_4.TabIndex = 18
        Me.ubersichtKatZeit_4.TabStop = False
        Me.ubersichtKatZeit_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_3
        '
        Me.ubersichtKatProzent_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_3.Location = New System.Drawing.Point(217, 91)
        Me.ubersichtKatProzent_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_3.Name = "ubersichtKatProzent_3"
        Me.ubersichtKatProzent_3.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_3.TabIndex = 12
        Me.ubersichtKatProzent_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_3
        '
        Me.ubersichtKatName_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_3.Location = New System.Drawing.Point(36, 174)
        Me.ubersichtKatName_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_3.Name = "ubersichtKatName_3"
        Me.ubersichtKatName_3.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_3.TabIndex = 11
        '
        'ubersichtKatZeit_3
        '
        Me.ubersichtKatZeit_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_3.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_3.CausesValidation = False
        Me.ubersichtKatZeit_3.Enabled = False
        Me.ubersichtKatZeit_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_3.Location = New System.Drawing.Point(274, 87)
        Me.ubersichtKatZeit_3.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_3.Multiline = True
        Me.ubersichtKatZeit_3.Name = "ubersichtKatZeit_3"
        Me.ubersichtKatZeit_3.ReadOnly = True
        Me.ubersichtKatZeit_3.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_3.TabIndex = 17
        Me.ubersichtKatZeit_3.TabStop = False
        Me.ubersichtKatZeit_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_8
        '
        Me.ubersichtKatProzent_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_8.Location = New System.Drawing.Point(217, 269)
        Me.ubersichtKatProzent_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_8.Name = "ubersichtKatProzent_8"
        Me.ubersichtKatProzent_8.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_8.TabIndex = 32
        Me.ubersichtKatProzent_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_8
        '
        Me.ubersichtKatName_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_8.Location = New System.Drawing.Point(36, 352)
        Me.ubersichtKatName_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_8.Name = "ubersichtKatName_8"
        Me.ubersichtKatName_8.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_8.TabIndex = 31
        '
        'ubersichtKatZeit_8
        '
        Me.ubersichtKatZeit_8.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_8.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_8.CausesValidation = False
        Me.ubersichtKatZeit_8.Enabled = False
        Me.ubersichtKatZeit_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_8.Location = New System.Drawing.Point(274, 266)
        Me.ubersichtKatZeit_8.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_8.Multiline = True
        Me.ubersichtKatZeit_8.Name = "ubersichtKatZeit_8"
        Me.ubersichtKatZeit_8.ReadOnly = True
        Me.ubersichtKatZeit_8.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_8.TabIndex = 22
        Me.ubersichtKatZeit_8.TabStop = False
        Me.ubersichtKatZeit_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_7
        '
        Me.ubersichtKatProzent_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_7.Location = New System.Drawing.Point(217, 234)
        Me.ubersichtKatProzent_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_7.Name = "ubersichtKatProzent_7"
        Me.ubersichtKatProzent_7.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_7.TabIndex = 28
        Me.ubersichtKatProzent_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_7
        '
        Me.ubersichtKatName_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_7.Location = New System.Drawing.Point(36, 317)
        Me.ubersichtKatName_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_7.Name = "ubersichtKatName_7"
        Me.ubersichtKatName_7.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_7.TabIndex = 27
        '
        'ubersichtKatZeit_7
        '
        Me.ubersichtKatZeit_7.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_7.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_7.CausesValidation = False
        Me.ubersichtKatZeit_7.Enabled = False
        Me.ubersichtKatZeit_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_7.Location = New System.Drawing.Point(274, 230)
        Me.ubersichtKatZeit_7.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_7.Multiline = True
        Me.ubersichtKatZeit_7.Name = "ubersichtKatZeit_7"
        Me.ubersichtKatZeit_7.ReadOnly = True
        Me.ubersichtKatZeit_7.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_7.TabIndex = 21
        Me.ubersichtKatZeit_7.TabStop = False
        Me.ubersichtKatZeit_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_6
        '
        Me.ubersichtKatProzent_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_6.Location = New System.Drawing.Point(217, 198)
        Me.ubersichtKatProzent_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_6.Name = "ubersichtKatProzent_6"
        Me.ubersichtKatProzent_6.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_6.TabIndex = 24
        Me.ubersichtKatProzent_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_6
        '
        Me.ubersichtKatName_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_6.Location = New System.Drawing.Point(36, 281)
        Me.ubersichtKatName_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_6.Name = "ubersichtKatName_6"
        Me.ubersichtKatName_6.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_6.TabIndex = 23
        '
        'ubersichtKatZeit_6
        '
        Me.ubersichtKatZeit_6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_6.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_6.CausesValidation = False
        Me.ubersichtKatZeit_6.Enabled = False
        Me.ubersichtKatZeit_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_6.Location = New System.Drawing.Point(274, 194)
        Me.ubersichtKatZeit_6.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_6.Multiline = True
        Me.ubersichtKatZeit_6.Name = "ubersichtKatZeit_6"
        Me.ubersichtKatZeit_6.ReadOnly = True
        Me.ubersichtKatZeit_6.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_6.TabIndex = 20
        Me.ubersichtKatZeit_6.TabStop = False
        Me.ubersichtKatZeit_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_5
        '
        Me.ubersichtKatProzent_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_5.Location = New System.Drawing.Point(217, 162)
        Me.ubersichtKatProzent_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_5.Name = "ubersichtKatProzent_5"
        Me.ubersichtKatProzent_5.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_5.TabIndex = 20
        Me.ubersichtKatProzent_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_5
        '
        Me.ubersichtKatName_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_5.Location = New System.Drawing.Point(36, 245)
        Me.ubersichtKatName_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_5.Name = "ubersichtKatName_5"
        Me.ubersichtKatName_5.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_5.TabIndex = 19
        '
        'ubersichtKatZeit_5
        '
        Me.ubersichtKatZeit_5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_5.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_5.CausesValidation = False
        Me.ubersichtKatZeit_5.Enabled = False
        Me.ubersichtKatZeit_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_5.Location = New System.Drawing.Point(274, 159)
        Me.ubersichtKatZeit_5.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_5.Multiline = True
        Me.ubersichtKatZeit_5.Name = "ubersichtKatZeit_5"
        Me.ubersichtKatZeit_5.ReadOnly = True
        Me.ubersichtKatZeit_5.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_5.TabIndex = 19
        Me.ubersichtKatZeit_5.TabStop = False
        Me.ubersichtKatZeit_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_0
        '
        Me.ubersichtKatProzent_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_0.Location = New System.Drawing.Point(217, 412)
        Me.ubersichtKatProzent_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_0.Name = "ubersichtKatProzent_0"
        Me.ubersichtKatProzent_0.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_0.TabIndex = 48
        Me.ubersichtKatProzent_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_0
        '
        Me.ubersichtKatName_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_0.Location = New System.Drawing.Point(36, 495)
        Me.ubersichtKatName_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_0.Name = "ubersichtKatName_0"
        Me.ubersichtKatName_0.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_0.TabIndex = 47
        Me.ubersichtKatName_0.Text = "Nicht zugeordnet"
        '
        'ubersichtKatZeit_0
        '
        Me.ubersichtKatZeit_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtKatZeit_0.CausesValidation = False
        Me.ubersichtKatZeit_0.Enabled = False
        Me.ubersichtKatZeit_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_0.Location = New System.Drawing.Point(274, 408)
        Me.ubersichtKatZeit_0.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_0.Multiline = True
        Me.ubersichtKatZeit_0.Name = "ubersichtKatZeit_0"
        Me.ubersichtKatZeit_0.ReadOnly = True
        Me.ubersichtKatZeit_0.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_0.TabIndex = 45
        Me.ubersichtKatZeit_0.TabStop = False
        Me.ubersichtKatZeit_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_11
        '
        Me.ubersichtKatProzent_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_11.Location = New System.Drawing.Point(217, 376)
        Me.ubersichtKatProzent_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_11.Name = "ubersichtKatProzent_11"
        Me.ubersichtKatProzent_11.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_11.TabIndex = 44
        Me.ubersichtKatProzent_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_11
        '
        Me.ubersichtKatName_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_11.Location = New System.Drawing.Point(36, 459)
        Me.ubersichtKatName_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_11.Name = "ubersichtKatName_11"
        Me.ubersichtKatName_11.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_11.TabIndex = 43
        '
        'ubersichtKatZeit_11
        '
        Me.ubersichtKatZeit_11.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_11.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_11.CausesValidation = False
        Me.ubersichtKatZeit_11.Enabled = False
        Me.ubersichtKatZeit_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_11.Location = New System.Drawing.Point(274, 373)
        Me.ubersichtKatZeit_11.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_11.Multiline = True
        Me.ubersichtKatZeit_11.Name = "ubersichtKatZeit_11"
        Me.ubersichtKatZeit_11.ReadOnly = True
        Me.ubersichtKatZeit_11.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_11.TabIndex = 25
        Me.ubersichtKatZeit_11.TabStop = False
        Me.ubersichtKatZeit_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_10
        '
        Me.ubersichtKatProzent_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_10.Location = New System.Drawing.Point(217, 341)
        Me.ubersichtKatProzent_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_10.Name = "ubersichtKatProzent_10"
        Me.ubersichtKatProzent_10.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_10.TabIndex = 40
        Me.ubersichtKatProzent_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_10
        '
        Me.ubersichtKatName_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_10.Location = New System.Drawing.Point(36, 424)
        Me.ubersichtKatName_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_10.Name = "ubersichtKatName_10"
        Me.ubersichtKatName_10.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_10.TabIndex = 39
        '
        'ubersichtKatZeit_10
        '
        Me.ubersichtKatZeit_10.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_10.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_10.CausesValidation = False
        Me.ubersichtKatZeit_10.Enabled = False
        Me.ubersichtKatZeit_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_10.Location = New System.Drawing.Point(274, 337)
        Me.ubersichtKatZeit_10.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_10.Multiline = True
        Me.ubersichtKatZeit_10.Name = "ubersichtKatZeit_10"
        Me.ubersichtKatZeit_10.ReadOnly = True
        Me.ubersichtKatZeit_10.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_10.TabIndex = 24
        Me.ubersichtKatZeit_10.TabStop = False
        Me.ubersichtKatZeit_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtKatProzent_9
        '
        Me.ubersichtKatProzent_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatProzent_9.Location = New System.Drawing.Point(217, 305)
        Me.ubersichtKatProzent_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatProzent_9.Name = "ubersichtKatProzent_9"
        Me.ubersichtKatProzent_9.Size = New System.Drawing.Size(51, 20)
        Me.ubersichtKatProzent_9.TabIndex = 36
        Me.ubersichtKatProzent_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ubersichtKatName_9
        '
        Me.ubersichtKatName_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatName_9.Location = New System.Drawing.Point(36, 388)
        Me.ubersichtKatName_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtKatName_9.Name = "ubersichtKatName_9"
        Me.ubersichtKatName_9.Size = New System.Drawing.Size(199, 22)
        Me.ubersichtKatName_9.TabIndex = 35
        '
        'ubersichtKatZeit_9
        '
        Me.ubersichtKatZeit_9.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtKatZeit_9.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtKatZeit_9.CausesValidation = False
        Me.ubersichtKatZeit_9.Enabled = False
        Me.ubersichtKatZeit_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtKatZeit_9.Location = New System.Drawing.Point(274, 301)
        Me.ubersichtKatZeit_9.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtKatZeit_9.Multiline = True
        Me.ubersichtKatZeit_9.Name = "ubersichtKatZeit_9"
        Me.ubersichtKatZeit_9.ReadOnly = True
        Me.ubersichtKatZeit_9.Size = New System.Drawing.Size(64, 26)
        Me.ubersichtKatZeit_9.TabIndex = 23
        Me.ubersichtKatZeit_9.TabStop = False
        Me.ubersichtKatZeit_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTotal_0
        '
        Me.ubersichtUKatTotal_0.AcceptsReturn = True
        Me.ubersichtUKatTotal_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTotal_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTotal_0.CausesValidation = False
        Me.ubersichtUKatTotal_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTotal_0.Enabled = False
        Me.ubersichtUKatTotal_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTotal_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTotal_0.Location = New System.Drawing.Point(647, 384)
        Me.ubersichtUKatTotal_0.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTotal_0.MaxLength = 0
        Me.ubersichtUKatTotal_0.Multiline = True
        Me.ubersichtUKatTotal_0.Name = "ubersichtUKatTotal_0"
        Me.ubersichtUKatTotal_0.ReadOnly = True
        Me.ubersichtUKatTotal_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTotal_0.Size = New System.Drawing.Size(61, 22)
        Me.ubersichtUKatTotal_0.TabIndex = 120
        Me.ubersichtUKatTotal_0.TabStop = False
        Me.ubersichtUKatTotal_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTag_0
        '
        Me.ubersichtUKatTag_0.AcceptsReturn = True
        Me.ubersichtUKatTag_0.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTag_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTag_0.CausesValidation = False
        Me.ubersichtUKatTag_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTag_0.Enabled = False
        Me.ubersichtUKatTag_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTag_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTag_0.Location = New System.Drawing.Point(600, 384)
        Me.ubersichtUKatTag_0.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTag_0.MaxLength = 0
        Me.ubersichtUKatTag_0.Multiline = True
        Me.ubersichtUKatTag_0.Name = "ubersichtUKatTag_0"
        Me.ubersichtUKatTag_0.ReadOnly = True
        Me.ubersichtUKatTag_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTag_0.Size = New System.Drawing.Size(44, 22)
        Me.ubersichtUKatTag_0.TabIndex = 119
        Me.ubersichtUKatTag_0.TabStop = False
        Me.ubersichtUKatTag_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTotal_8
        '
        Me.ubersichtUKatTotal_8.AcceptsReturn = True
        Me.ubersichtUKatTotal_8.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTotal_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTotal_8.CausesValidation = False
        Me.ubersichtUKatTotal_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTotal_8.Enabled = False
        Me.ubersichtUKatTotal_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTotal_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTotal_8.Location = New System.Drawing.Point(647, 355)
        Me.ubersichtUKatTotal_8.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTotal_8.MaxLength = 0
        Me.ubersichtUKatTotal_8.Multiline = True
        Me.ubersichtUKatTotal_8.Name = "ubersichtUKatTotal_8"
        Me.ubersichtUKatTotal_8.ReadOnly = True
        Me.ubersichtUKatTotal_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTotal_8.Size = New System.Drawing.Size(61, 22)
        Me.ubersichtUKatTotal_8.TabIndex = 117
        Me.ubersichtUKatTotal_8.TabStop = False
        Me.ubersichtUKatTotal_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTag_8
        '
        Me.ubersichtUKatTag_8.AcceptsReturn = True
        Me.ubersichtUKatTag_8.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTag_8.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtUKatTag_8.CausesValidation = False
        Me.ubersichtUKatTag_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTag_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTag_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTag_8.Location = New System.Drawing.Point(600, 355)
        Me.ubersichtUKatTag_8.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTag_8.MaxLength = 0
        Me.ubersichtUKatTag_8.Multiline = True
        Me.ubersichtUKatTag_8.Name = "ubersichtUKatTag_8"
        Me.ubersichtUKatTag_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTag_8.Size = New System.Drawing.Size(44, 22)
        Me.ubersichtUKatTag_8.TabIndex = 38
        Me.ubersichtUKatTag_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtUKatTag_8, "Zeit anzeigen / bearbeiten")
        '
        'ubersichtUKatTotal_7
        '
        Me.ubersichtUKatTotal_7.AcceptsReturn = True
        Me.ubersichtUKatTotal_7.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTotal_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTotal_7.CausesValidation = False
        Me.ubersichtUKatTotal_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTotal_7.Enabled = False
        Me.ubersichtUKatTotal_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTotal_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTotal_7.Location = New System.Drawing.Point(647, 325)
        Me.ubersichtUKatTotal_7.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTotal_7.MaxLength = 0
        Me.ubersichtUKatTotal_7.Multiline = True
        Me.ubersichtUKatTotal_7.Name = "ubersichtUKatTotal_7"
        Me.ubersichtUKatTotal_7.ReadOnly = True
        Me.ubersichtUKatTotal_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTotal_7.Size = New System.Drawing.Size(61, 22)
        Me.ubersichtUKatTotal_7.TabIndex = 114
        Me.ubersichtUKatTotal_7.TabStop = False
        Me.ubersichtUKatTotal_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTag_7
        '
        Me.ubersichtUKatTag_7.AcceptsReturn = True
        Me.ubersichtUKatTag_7.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTag_7.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtUKatTag_7.CausesValidation = False
        Me.ubersichtUKatTag_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTag_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTag_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTag_7.Location = New System.Drawing.Point(600, 325)
        Me.ubersichtUKatTag_7.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTag_7.MaxLength = 0
        Me.ubersichtUKatTag_7.Multiline = True
        Me.ubersichtUKatTag_7.Name = "ubersichtUKatTag_7"
        Me.ubersichtUKatTag_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTag_7.Size = New System.Drawing.Size(44, 22)
        Me.ubersichtUKatTag_7.TabIndex = 37
        Me.ubersichtUKatTag_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtUKatTag_7, "Zeit anzeigen / bearbeiten")
        '
        'ubersichtUKatTotal_6
        '
        Me.ubersichtUKatTotal_6.AcceptsReturn = True
        Me.ubersichtUKatTotal_6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTotal_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTotal_6.CausesValidation = False
        Me.ubersichtUKatTotal_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTotal_6.Enabled = False
        Me.ubersichtUKatTotal_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTotal_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTotal_6.Location = New System.Drawing.Point(647, 296)
        Me.ubersichtUKatTotal_6.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTotal_6.MaxLength = 0
        Me.ubersichtUKatTotal_6.Multiline = True
        Me.ubersichtUKatTotal_6.Name = "ubersichtUKatTotal_6"
        Me.ubersichtUKatTotal_6.ReadOnly = True
        Me.ubersichtUKatTotal_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTotal_6.Size = New System.Drawing.Size(61, 22)
        Me.ubersichtUKatTotal_6.TabIndex = 111
        Me.ubersichtUKatTotal_6.TabStop = False
        Me.ubersichtUKatTotal_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTag_6
        '
        Me.ubersichtUKatTag_6.AcceptsReturn = True
        Me.ubersichtUKatTag_6.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTag_6.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtUKatTag_6.CausesValidation = False
        Me.ubersichtUKatTag_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTag_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTag_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTag_6.Location = New System.Drawing.Point(600, 296)
        Me.ubersichtUKatTag_6.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTag_6.MaxLength = 0
        Me.ubersichtUKatTag_6.Multiline = True
        Me.ubersichtUKatTag_6.Name = "ubersichtUKatTag_6"
        Me.ubersichtUKatTag_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTag_6.Size = New System.Drawing.Size(44, 22)
        Me.ubersichtUKatTag_6.TabIndex = 36
        Me.ubersichtUKatTag_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtUKatTag_6, "Zeit anzeigen / bearbeiten")
        '
        'ubersichtUKatTotal_5
        '
        Me.ubersichtUKatTotal_5.AcceptsReturn = True
        Me.ubersichtUKatTotal_5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTotal_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTotal_5.CausesValidation = False
        Me.ubersichtUKatTotal_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTotal_5.Enabled = False
        Me.ubersichtUKatTotal_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTotal_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTotal_5.Location = New System.Drawing.Point(647, 266)
        Me.ubersichtUKatTotal_5.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTotal_5.MaxLength = 0
        Me.ubersichtUKatTotal_5.Multiline = True
        Me.ubersichtUKatTotal_5.Name = "ubersichtUKatTotal_5"
        Me.ubersichtUKatTotal_5.ReadOnly = True
        Me.ubersichtUKatTotal_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTotal_5.Size = New System.Drawing.Size(61, 22)
        Me.ubersichtUKatTotal_5.TabIndex = 108
        Me.ubersichtUKatTotal_5.TabStop = False
        Me.ubersichtUKatTotal_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTag_5
        '
        Me.ubersichtUKatTag_5.AcceptsReturn = True
        Me.ubersichtUKatTag_5.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTag_5.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtUKatTag_5.CausesValidation = False
        Me.ubersichtUKatTag_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTag_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTag_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTag_5.Location = New System.Drawing.Point(600, 266)
        Me.ubersichtUKatTag_5.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTag_5.MaxLength = 0
        Me.ubersichtUKatTag_5.Multiline = True
        Me.ubersichtUKatTag_5.Name = "ubersichtUKatTag_5"
        Me.ubersichtUKatTag_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTag_5.Size = New System.Drawing.Size(44, 22)
        Me.ubersichtUKatTag_5.TabIndex = 35
        Me.ubersichtUKatTag_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtUKatTag_5, "Zeit anzeigen / bearbeiten")
        '
        'ubersichtUKatTotal_4
        '
        Me.ubersichtUKatTotal_4.AcceptsReturn = True
        Me.ubersichtUKatTotal_4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTotal_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTotal_4.CausesValidation = False
        Me.ubersichtUKatTotal_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTotal_4.Enabled = False
        Me.ubersichtUKatTotal_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTotal_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTotal_4.Location = New System.Drawing.Point(647, 236)
        Me.ubersichtUKatTotal_4.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTotal_4.MaxLength = 0
        Me.ubersichtUKatTotal_4.Multiline = True
        Me.ubersichtUKatTotal_4.Name = "ubersichtUKatTotal_4"
        Me.ubersichtUKatTotal_4.ReadOnly = True
        Me.ubersichtUKatTotal_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTotal_4.Size = New System.Drawing.Size(61, 22)
        Me.ubersichtUKatTotal_4.TabIndex = 105
        Me.ubersichtUKatTotal_4.TabStop = False
        Me.ubersichtUKatTotal_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTag_4
        '
        Me.ubersichtUKatTag_4.AcceptsReturn = True
        Me.ubersichtUKatTag_4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTag_4.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtUKatTag_4.CausesValidation = False
        Me.ubersichtUKatTag_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTag_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTag_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTag_4.Location = New System.Drawing.Point(600, 236)
        Me.ubersichtUKatTag_4.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTag_4.MaxLength = 0
        Me.ubersichtUKatTag_4.Multiline = True
        Me.ubersichtUKatTag_4.Name = "ubersichtUKatTag_4"
        Me.ubersichtUKatTag_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTag_4.Size = New System.Drawing.Size(44, 22)
        Me.ubersichtUKatTag_4.TabIndex = 34
        Me.ubersichtUKatTag_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtUKatTag_4, "Zeit anzeigen / bearbeiten")
        '
        'ubersichtUKatTotal_3
        '
        Me.ubersichtUKatTotal_3.AcceptsReturn = True
        Me.ubersichtUKatTotal_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTotal_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTotal_3.CausesValidation = False
        Me.ubersichtUKatTotal_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTotal_3.Enabled = False
        Me.ubersichtUKatTotal_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTotal_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTotal_3.Location = New System.Drawing.Point(647, 207)
        Me.ubersichtUKatTotal_3.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTotal_3.MaxLength = 0
        Me.ubersichtUKatTotal_3.Multiline = True
        Me.ubersichtUKatTotal_3.Name = "ubersichtUKatTotal_3"
        Me.ubersichtUKatTotal_3.ReadOnly = True
        Me.ubersichtUKatTotal_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTotal_3.Size = New System.Drawing.Size(61, 22)
        Me.ubersichtUKatTotal_3.TabIndex = 102
        Me.ubersichtUKatTotal_3.TabStop = False
        Me.ubersichtUKatTotal_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTag_3
        '
        Me.ubersichtUKatTag_3.AcceptsReturn = True
        Me.ubersichtUKatTag_3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTag_3.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtUKatTag_3.CausesValidation = False
        Me.ubersichtUKatTag_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTag_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTag_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTag_3.Location = New System.Drawing.Point(600, 207)
        Me.ubersichtUKatTag_3.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTag_3.MaxLength = 0
        Me.ubersichtUKatTag_3.Multiline = True
        Me.ubersichtUKatTag_3.Name = "ubersichtUKatTag_3"
        Me.ubersichtUKatTag_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTag_3.Size = New System.Drawing.Size(44, 22)
        Me.ubersichtUKatTag_3.TabIndex = 33
        Me.ubersichtUKatTag_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtUKatTag_3, "Zeit anzeigen / bearbeiten")
        '
        'ubersichtUKatTotal_2
        '
        Me.ubersichtUKatTotal_2.AcceptsReturn = True
        Me.ubersichtUKatTotal_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTotal_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTotal_2.CausesValidation = False
        Me.ubersichtUKatTotal_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTotal_2.Enabled = False
        Me.ubersichtUKatTotal_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTotal_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTotal_2.Location = New System.Drawing.Point(647, 177)
        Me.ubersichtUKatTotal_2.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTotal_2.MaxLength = 0
        Me.ubersichtUKatTotal_2.Multiline = True
        Me.ubersichtUKatTotal_2.Name = "ubersichtUKatTotal_2"
        Me.ubersichtUKatTotal_2.ReadOnly = True
        Me.ubersichtUKatTotal_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTotal_2.Size = New System.Drawing.Size(61, 22)
        Me.ubersichtUKatTotal_2.TabIndex = 99
        Me.ubersichtUKatTotal_2.TabStop = False
        Me.ubersichtUKatTotal_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTag_2
        '
        Me.ubersichtUKatTag_2.AcceptsReturn = True
        Me.ubersichtUKatTag_2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTag_2.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtUKatTag_2.CausesValidation = False
        Me.ubersichtUKatTag_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTag_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTag_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTag_2.Location = New System.Drawing.Point(600, 177)
        Me.ubersichtUKatTag_2.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTag_2.MaxLength = 0
        Me.ubersichtUKatTag_2.Multiline = True
        Me.ubersichtUKatTag_2.Name = "ubersichtUKatTag_2"
        Me.ubersichtUKatTag_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTag_2.Size = New System.Drawing.Size(44, 22)
        Me.ubersichtUKatTag_2.TabIndex = 32
        Me.ubersichtUKatTag_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtUKatTag_2, "Zeit anzeigen / bearbeiten")
        '
        'ubersichtUKatTotal_1
        '
        Me.ubersichtUKatTotal_1.AcceptsReturn = True
        Me.ubersichtUKatTotal_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTotal_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUKatTotal_1.CausesValidation = False
        Me.ubersichtUKatTotal_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTotal_1.Enabled = False
        Me.ubersichtUKatTotal_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTotal_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTotal_1.Location = New System.Drawing.Point(647, 148)
        Me.ubersichtUKatTotal_1.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTotal_1.MaxLength = 0
        Me.ubersichtUKatTotal_1.Multiline = True
        Me.ubersichtUKatTotal_1.Name = "ubersichtUKatTotal_1"
        Me.ubersichtUKatTotal_1.ReadOnly = True
        Me.ubersichtUKatTotal_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTotal_1.Size = New System.Drawing.Size(61, 22)
        Me.ubersichtUKatTotal_1.TabIndex = 96
        Me.ubersichtUKatTotal_1.TabStop = False
        Me.ubersichtUKatTotal_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUKatTag_1
        '
        Me.ubersichtUKatTag_1.AcceptsReturn = True
        Me.ubersichtUKatTag_1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUKatTag_1.BackColor = System.Drawing.SystemColors.Window
        Me.ubersichtUKatTag_1.CausesValidation = False
        Me.ubersichtUKatTag_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUKatTag_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUKatTag_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ubersichtUKatTag_1.Location = New System.Drawing.Point(600, 148)
        Me.ubersichtUKatTag_1.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUKatTag_1.MaxLength = 0
        Me.ubersichtUKatTag_1.Multiline = True
        Me.ubersichtUKatTag_1.Name = "ubersichtUKatTag_1"
        Me.ubersichtUKatTag_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatTag_1.Size = New System.Drawing.Size(44, 22)
        Me.ubersichtUKatTag_1.TabIndex = 31
        Me.ubersichtUKatTag_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtUKatTag_1, "Zeit anzeigen / bearbeiten")
        '
        'ubersichtTotalKat
        '
        Me.ubersichtTotalKat.AcceptsReturn = True
        Me.ubersichtTotalKat.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtTotalKat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtTotalKat.CausesValidation = False
        Me.ubersichtTotalKat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtTotalKat.Enabled = False
        Me.ubersichtTotalKat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtTotalKat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtTotalKat.Location = New System.Drawing.Point(179, 167)
        Me.ubersichtTotalKat.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtTotalKat.MaxLength = 0
        Me.ubersichtTotalKat.Multiline = True
        Me.ubersichtTotalKat.Name = "ubersichtTotalKat"
        Me.ubersichtTotalKat.ReadOnly = True
        Me.ubersichtTotalKat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtTotalKat.Size = New System.Drawing.Size(84, 26)
        Me.ubersichtTotalKat.TabIndex = 134
        Me.ubersichtTotalKat.TabStop = False
        Me.ubersichtTotalKat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtTotalJahr
        '
        Me.ubersichtTotalJahr.AcceptsReturn = True
        Me.ubersichtTotalJahr.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtTotalJahr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtTotalJahr.CausesValidation = False
        Me.ubersichtTotalJahr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtTotalJahr.Enabled = False
        Me.ubersichtTotalJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtTotalJahr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtTotalJahr.Location = New System.Drawing.Point(179, 130)
        Me.ubersichtTotalJahr.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtTotalJahr.MaxLength = 0
        Me.ubersichtTotalJahr.Multiline = True
        Me.ubersichtTotalJahr.Name = "ubersichtTotalJahr"
        Me.ubersichtTotalJahr.ReadOnly = True
        Me.ubersichtTotalJahr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtTotalJahr.Size = New System.Drawing.Size(84, 26)
        Me.ubersichtTotalJahr.TabIndex = 132
        Me.ubersichtTotalJahr.TabStop = False
        Me.ubersichtTotalJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtTotalHeute
        '
        Me.ubersichtTotalHeute.AcceptsReturn = True
        Me.ubersichtTotalHeute.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtTotalHeute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtTotalHeute.CausesValidation = False
        Me.ubersichtTotalHeute.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtTotalHeute.Enabled = False
        Me.ubersichtTotalHeute.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtTotalHeute.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtTotalHeute.Location = New System.Drawing.Point(179, 93)
        Me.ubersichtTotalHeute.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtTotalHeute.MaxLength = 0
        Me.ubersichtTotalHeute.Multiline = True
        Me.ubersichtTotalHeute.Name = "ubersichtTotalHeute"
        Me.ubersichtTotalHeute.ReadOnly = True
        Me.ubersichtTotalHeute.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtTotalHeute.Size = New System.Drawing.Size(84, 26)
        Me.ubersichtTotalHeute.TabIndex = 128
        Me.ubersichtTotalHeute.TabStop = False
        Me.ubersichtTotalHeute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUberzeitJahr
        '
        Me.ubersichtUberzeitJahr.AcceptsReturn = True
        Me.ubersichtUberzeitJahr.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUberzeitJahr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUberzeitJahr.CausesValidation = False
        Me.ubersichtUberzeitJahr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUberzeitJahr.Enabled = False
        Me.ubersichtUberzeitJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUberzeitJahr.ForeColor = System.Drawing.Color.Red
        Me.ubersichtUberzeitJahr.Location = New System.Drawing.Point(179, 296)
        Me.ubersichtUberzeitJahr.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUberzeitJahr.MaxLength = 0
        Me.ubersichtUberzeitJahr.Multiline = True
        Me.ubersichtUberzeitJahr.Name = "ubersichtUberzeitJahr"
        Me.ubersichtUberzeitJahr.ReadOnly = True
        Me.ubersichtUberzeitJahr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUberzeitJahr.Size = New System.Drawing.Size(84, 26)
        Me.ubersichtUberzeitJahr.TabIndex = 126
        Me.ubersichtUberzeitJahr.TabStop = False
        Me.ubersichtUberzeitJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUberzeitWoche
        '
        Me.ubersichtUberzeitWoche.AcceptsReturn = True
        Me.ubersichtUberzeitWoche.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUberzeitWoche.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUberzeitWoche.CausesValidation = False
        Me.ubersichtUberzeitWoche.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUberzeitWoche.Enabled = False
        Me.ubersichtUberzeitWoche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUberzeitWoche.ForeColor = System.Drawing.Color.Red
        Me.ubersichtUberzeitWoche.Location = New System.Drawing.Point(179, 261)
        Me.ubersichtUberzeitWoche.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUberzeitWoche.MaxLength = 0
        Me.ubersichtUberzeitWoche.Multiline = True
        Me.ubersichtUberzeitWoche.Name = "ubersichtUberzeitWoche"
        Me.ubersichtUberzeitWoche.ReadOnly = True
        Me.ubersichtUberzeitWoche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUberzeitWoche.Size = New System.Drawing.Size(84, 26)
        Me.ubersichtUberzeitWoche.TabIndex = 124
        Me.ubersichtUberzeitWoche.TabStop = False
        Me.ubersichtUberzeitWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtUberzeitHeute
        '
        Me.ubersichtUberzeitHeute.AcceptsReturn = True
        Me.ubersichtUberzeitHeute.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtUberzeitHeute.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtUberzeitHeute.CausesValidation = False
        Me.ubersichtUberzeitHeute.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtUberzeitHeute.Enabled = False
        Me.ubersichtUberzeitHeute.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtUberzeitHeute.ForeColor = System.Drawing.Color.Red
        Me.ubersichtUberzeitHeute.Location = New System.Drawing.Point(179, 227)
        Me.ubersichtUberzeitHeute.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtUberzeitHeute.MaxLength = 0
        Me.ubersichtUberzeitHeute.Multiline = True
        Me.ubersichtUberzeitHeute.Name = "ubersichtUberzeitHeute"
        Me.ubersichtUberzeitHeute.ReadOnly = True
        Me.ubersichtUberzeitHeute.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUberzeitHeute.Size = New System.Drawing.Size(84, 26)
        Me.ubersichtUberzeitHeute.TabIndex = 123
        Me.ubersichtUberzeitHeute.TabStop = False
        Me.ubersichtUberzeitHeute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ubersichtTotalKatKatname
        '
        Me.ubersichtTotalKatKatname.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtTotalKatKatname.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtTotalKatKatname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtTotalKatKatname.ForeColor = System.Drawing.Color.Blue
        Me.ubersichtTotalKatKatname.Location = New System.Drawing.Point(5, 167)
        Me.ubersichtTotalKatKatname.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtTotalKatKatname.Name = "ubersichtTotalKatKatname"
        Me.ubersichtTotalKatKatname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtTotalKatKatname.Size = New System.Drawing.Size(168, 26)
        Me.ubersichtTotalKatKatname.TabIndex = 135
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(105, 133)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(61, 26)
        Me.Label6.TabIndex = 133
        Me.Label6.Text = "Jahr"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(105, 264)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(66, 23)
        Me.Label10.TabIndex = 131
        Me.Label10.Text = "Woche"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(105, 96)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(66, 24)
        Me.Label5.TabIndex = 130
        Me.Label5.Text = "heute"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(5, 97)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(65, 21)
        Me.Label4.TabIndex = 129
        Me.Label4.Text = "Total"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(105, 298)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(66, 21)
        Me.Label11.TabIndex = 127
        Me.Label11.Text = "Jahr"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(5, 232)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(92, 21)
        Me.Label8.TabIndex = 125
        Me.Label8.Text = "Überzeit"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(105, 232)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(66, 21)
        Me.Label9.TabIndex = 122
        Me.Label9.Text = "heute"
        '
        'ubersichtSollZeit
        '
        Me.ubersichtSollZeit.AcceptsReturn = True
        Me.ubersichtSollZeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtSollZeit.BackColor = System.Drawing.Color.White
        Me.ubersichtSollZeit.CausesValidation = False
        Me.ubersichtSollZeit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtSollZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtSollZeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtSollZeit.Location = New System.Drawing.Point(179, 25)
        Me.ubersichtSollZeit.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtSollZeit.MaxLength = 0
        Me.ubersichtSollZeit.Multiline = True
        Me.ubersichtSollZeit.Name = "ubersichtSollZeit"
        Me.ubersichtSollZeit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtSollZeit.Size = New System.Drawing.Size(84, 26)
        Me.ubersichtSollZeit.TabIndex = 137
        Me.ubersichtSollZeit.TabStop = False
        Me.ubersichtSollZeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtSollZeit, "Tagesarbeitszeit anzeigen / bearbeiten")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 29)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(100, 22)
        Me.Label2.TabIndex = 138
        Me.Label2.Text = "Sollzeit"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(105, 29)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(66, 22)
        Me.Label3.TabIndex = 139
        Me.Label3.Text = "heute"
        '
        'ubersichtEndeButton
        '
        Me.ubersichtEndeButton.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtEndeButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtEndeButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtEndeButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtEndeButton.Location = New System.Drawing.Point(889, 587)
        Me.ubersichtEndeButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtEndeButton.Name = "ubersichtEndeButton"
        Me.ubersichtEndeButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtEndeButton.Size = New System.Drawing.Size(107, 44)
        Me.ubersichtEndeButton.TabIndex = 145
        Me.ubersichtEndeButton.Text = "Ende"
        Me.ToolTip1.SetToolTip(Me.ubersichtEndeButton, "Zeiterfassung beenden")
        Me.ubersichtEndeButton.UseVisualStyleBackColor = True
        '
        'ubersichtEingabeZeit
        '
        Me.ubersichtEingabeZeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtEingabeZeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtEingabeZeit.CausesValidation = False
        Me.ubersichtEingabeZeit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtEingabeZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtEingabeZeit.ForeColor = System.Drawing.Color.Black
        Me.ubersichtEingabeZeit.Location = New System.Drawing.Point(235, 21)
        Me.ubersichtEingabeZeit.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtEingabeZeit.MaxLength = 0
        Me.ubersichtEingabeZeit.Multiline = True
        Me.ubersichtEingabeZeit.Name = "ubersichtEingabeZeit"
        Me.ubersichtEingabeZeit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtEingabeZeit.Size = New System.Drawing.Size(66, 26)
        Me.ubersichtEingabeZeit.TabIndex = 26
        Me.ubersichtEingabeZeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtEingabeZeit, "Zeiteingabe")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(7, 66)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 20)
        Me.Label12.TabIndex = 146
        Me.Label12.Text = "Startzeit"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(178, 66)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 20)
        Me.Label14.TabIndex = 147
        Me.Label14.Text = "Ende"
        '
        'ubersichtEingabeStartzeit
        '
        Me.ubersichtEingabeStartzeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtEingabeStartzeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtEingabeStartzeit.CausesValidation = False
        Me.ubersichtEingabeStartzeit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtEingabeStartzeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtEingabeStartzeit.ForeColor = System.Drawing.Color.Black
        Me.ubersichtEingabeStartzeit.Location = New System.Drawing.Point(85, 62)
        Me.ubersichtEingabeStartzeit.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtEingabeStartzeit.MaxLength = 0
        Me.ubersichtEingabeStartzeit.Multiline = True
        Me.ubersichtEingabeStartzeit.Name = "ubersichtEingabeStartzeit"
        Me.ubersichtEingabeStartzeit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtEingabeStartzeit.Size = New System.Drawing.Size(61, 26)
        Me.ubersichtEingabeStartzeit.TabIndex = 29
        Me.ubersichtEingabeStartzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtEingabeStartzeit, "Startzeit für Zeitraum")
        '
        'ubersichtEingabeEndzeit
        '
        Me.ubersichtEingabeEndzeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtEingabeEndzeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtEingabeEndzeit.CausesValidation = False
        Me.ubersichtEingabeEndzeit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtEingabeEndzeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtEingabeEndzeit.ForeColor = System.Drawing.Color.Black
        Me.ubersichtEingabeEndzeit.Location = New System.Drawing.Point(235, 62)
        Me.ubersichtEingabeEndzeit.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtEingabeEndzeit.MaxLength = 0
        Me.ubersichtEingabeEndzeit.Multiline = True
        Me.ubersichtEingabeEndzeit.Name = "ubersichtEingabeEndzeit"
        Me.ubersichtEingabeEndzeit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtEingabeEndzeit.Size = New System.Drawing.Size(66, 26)
        Me.ubersichtEingabeEndzeit.TabIndex = 30
        Me.ubersichtEingabeEndzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.ubersichtEingabeEndzeit, "Endzeit für Zeitraum")
        '
        'ubersichtEingabeKatName
        '
        Me.ubersichtEingabeKatName.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtEingabeKatName.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtEingabeKatName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtEingabeKatName.ForeColor = System.Drawing.Color.Blue
        Me.ubersichtEingabeKatName.Location = New System.Drawing.Point(6, 25)
        Me.ubersichtEingabeKatName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtEingabeKatName.Name = "ubersichtEingabeKatName"
        Me.ubersichtEingabeKatName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtEingabeKatName.Size = New System.Drawing.Size(163, 28)
        Me.ubersichtEingabeKatName.TabIndex = 151
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(178, 25)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 20)
        Me.Label13.TabIndex = 152
        Me.Label13.Text = "Zeit"
        '
        'ubersichtGruppe1
        '
        Me.ubersichtGruppe1.CausesValidation = False
        Me.ubersichtGruppe1.Controls.Add(Me.ubersichtEingabeKatName)
        Me.ubersichtGruppe1.Controls.Add(Me.Label12)
        Me.ubersichtGruppe1.Controls.Add(Me.ubersichtEingabeStartzeit)
        Me.ubersichtGruppe1.Controls.Add(Me.ubersichtEingabeEndzeit)
        Me.ubersichtGruppe1.Controls.Add(Me.ubersichtEingabeZeit)
        Me.ubersichtGruppe1.Controls.Add(Me.Label13)
        Me.ubersichtGruppe1.Controls.Add(Me.Label14)
        Me.ubersichtGruppe1.Controls.Add(Me.ubersichtEingabeWiederholenButton)
        Me.ubersichtGruppe1.Controls.Add(Me.ubersichtEingabeMinusButton)
        Me.ubersichtGruppe1.Controls.Add(Me.ubersichtEingabePlusButton)
        Me.ubersichtGruppe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtGruppe1.ForeColor = System.Drawing.Color.LimeGreen
        Me.ubersichtGruppe1.Location = New System.Drawing.Point(21, 539)
        Me.ubersichtGruppe1.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtGruppe1.Name = "ubersichtGruppe1"
        Me.ubersichtGruppe1.Padding = New System.Windows.Forms.Padding(4)
        Me.ubersichtGruppe1.Size = New System.Drawing.Size(407, 101)
        Me.ubersichtGruppe1.TabIndex = 300
        Me.ubersichtGruppe1.TabStop = False
        Me.ubersichtGruppe1.Text = "Manuelle Zeiteingabe"
        '
        'ubersichtEingabeWiederholenButton
        '
        Me.ubersichtEingabeWiederholenButton.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtEingabeWiederholenButton.BackgroundImage = My.Resources.Resources.Sign_25
        Me.ubersichtEingabeWiederholenButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ubersichtEingabeWiederholenButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtEingabeWiederholenButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtEingabeWiederholenButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtEingabeWiederholenButton.Location = New System.Drawing.Point(362, 59)
        Me.ubersichtEingabeWiederholenButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtEingabeWiederholenButton.Name = "ubersichtEingabeWiederholenButton"
        Me.ubersichtEingabeWiederholenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtEingabeWiederholenButton.Size = New System.Drawing.Size(34, 34)
        Me.ubersichtEingabeWiederholenButton.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.ubersichtEingabeWiederholenButton, "Letzte Zeiteingabe wiederholen")
        Me.ubersichtEingabeWiederholenButton.UseVisualStyleBackColor = False
        '
        'ubersichtEingabeMinusButton
        '
        Me.ubersichtEingabeMinusButton.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtEingabeMinusButton.BackgroundImage = My.Resources.Resources.Minus
        Me.ubersichtEingabeMinusButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ubersichtEingabeMinusButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtEingabeMinusButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtEingabeMinusButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtEingabeMinusButton.Location = New System.Drawing.Point(323, 19)
        Me.ubersichtEingabeMinusButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtEingabeMinusButton.Name = "ubersichtEingabeMinusButton"
        Me.ubersichtEingabeMinusButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtEingabeMinusButton.Size = New System.Drawing.Size(34, 34)
        Me.ubersichtEingabeMinusButton.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.ubersichtEingabeMinusButton, "Zeiteingabe bei markierter Kategorie subtrahieren")
        Me.ubersichtEingabeMinusButton.UseVisualStyleBackColor = False
        '
        'ubersichtEingabePlusButton
        '
        Me.ubersichtEingabePlusButton.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtEingabePlusButton.BackgroundImage = My.Resources.Resources.Plus
        Me.ubersichtEingabePlusButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ubersichtEingabePlusButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtEingabePlusButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtEingabePlusButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtEingabePlusButton.Location = New System.Drawing.Point(362, 20)
        Me.ubersichtEingabePlusButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtEingabePlusButton.Name = "ubersichtEingabePlusButton"
        Me.ubersichtEingabePlusButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtEingabePlusButton.Size = New System.Drawing.Size(34, 34)
        Me.ubersichtEingabePlusButton.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.ubersichtEingabePlusButton, "Zeiteingabe bei markierter Kategorie addieren")
        Me.ubersichtEingabePlusButton.UseVisualStyleBackColor = False
        '
        'ubersichtGruppe3
        '
        Me.ubersichtGruppe3.CausesValidation = False
        Me.ubersichtGruppe3.Controls.Add(Me.Label6)
        Me.ubersichtGruppe3.Controls.Add(Me.Label9)
        Me.ubersichtGruppe3.Controls.Add(Me.Label8)
        Me.ubersichtGruppe3.Controls.Add(Me.Label11)
        Me.ubersichtGruppe3.Controls.Add(Me.Label5)
        Me.ubersichtGruppe3.Controls.Add(Me.Label10)
        Me.ubersichtGruppe3.Controls.Add(Me.ubersichtTotalKatKatname)
        Me.ubersichtGruppe3.Controls.Add(Me.ubersichtUberzeitHeute)
        Me.ubersichtGruppe3.Controls.Add(Me.ubersichtUberzeitWoche)
        Me.ubersichtGruppe3.Controls.Add(Me.ubersichtUberzeitJahr)
        Me.ubersichtGruppe3.Controls.Add(Me.ubersichtTotalHeute)
        Me.ubersichtGruppe3.Controls.Add(Me.ubersichtTotalJahr)
        Me.ubersichtGruppe3.Controls.Add(Me.Label4)
        Me.ubersichtGruppe3.Controls.Add(Me.Label3)
        Me.ubersichtGruppe3.Controls.Add(Me.ubersichtTotalKat)
        Me.ubersichtGruppe3.Controls.Add(Me.ubersichtSollZeit)
        Me.ubersichtGruppe3.Controls.Add(Me.Label2)
        Me.ubersichtGruppe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtGruppe3.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.ubersichtGruppe3.Location = New System.Drawing.Point(733, 83)
        Me.ubersichtGruppe3.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtGruppe3.Name = "ubersichtGruppe3"
        Me.ubersichtGruppe3.Padding = New System.Windows.Forms.Padding(4)
        Me.ubersichtGruppe3.Size = New System.Drawing.Size(273, 335)
        Me.ubersichtGruppe3.TabIndex = 700
        Me.ubersichtGruppe3.TabStop = False
        Me.ubersichtGruppe3.Text = "Auswertung"
        '
        'ubersichtHeuteButton
        '
        Me.ubersichtHeuteButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtHeuteButton.Location = New System.Drawing.Point(363, 23)
        Me.ubersichtHeuteButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtHeuteButton.Name = "ubersichtHeuteButton"
        Me.ubersichtHeuteButton.Size = New System.Drawing.Size(63, 26)
        Me.ubersichtHeuteButton.TabIndex = 3
        Me.ubersichtHeuteButton.Text = "Heute"
        Me.ToolTip1.SetToolTip(Me.ubersichtHeuteButton, "Anzeige zum Datum heute wechseln")
        Me.ubersichtHeuteButton.UseVisualStyleBackColor = True
        '
        'ubersichtTagesNotizen
        '
        Me.ubersichtTagesNotizen.AcceptsReturn = True
        Me.ubersichtTagesNotizen.AcceptsTab = True
        Me.ubersichtTagesNotizen.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtTagesNotizen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtTagesNotizen.CausesValidation = False
        Me.ubersichtTagesNotizen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtTagesNotizen.Location = New System.Drawing.Point(9, 26)
        Me.ubersichtTagesNotizen.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtTagesNotizen.Multiline = True
        Me.ubersichtTagesNotizen.Name = "ubersichtTagesNotizen"
        Me.ubersichtTagesNotizen.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ubersichtTagesNotizen.Size = New System.Drawing.Size(255, 75)
        Me.ubersichtTagesNotizen.TabIndex = 156
        Me.ToolTip1.SetToolTip(Me.ubersichtTagesNotizen, "Eingabefeld für Tagesnotizen (auch mehrzeilig)")
        Me.ubersichtTagesNotizen.WordWrap = False
        '
        'ubersichtTagesNotizenSuchen
        '
        Me.ubersichtTagesNotizenSuchen.AcceptsReturn = True
        Me.ubersichtTagesNotizenSuchen.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtTagesNotizenSuchen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtTagesNotizenSuchen.CausesValidation = False
        Me.ubersichtTagesNotizenSuchen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtTagesNotizenSuchen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtTagesNotizenSuchen.ForeColor = System.Drawing.Color.Black
        Me.ubersichtTagesNotizenSuchen.Location = New System.Drawing.Point(9, 110)
        Me.ubersichtTagesNotizenSuchen.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtTagesNotizenSuchen.MaxLength = 0
        Me.ubersichtTagesNotizenSuchen.Name = "ubersichtTagesNotizenSuchen"
        Me.ubersichtTagesNotizenSuchen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtTagesNotizenSuchen.Size = New System.Drawing.Size(186, 26)
        Me.ubersichtTagesNotizenSuchen.TabIndex = 162
        Me.ToolTip1.SetToolTip(Me.ubersichtTagesNotizenSuchen, "Suchbegriff für Tagesnotizen")
        '
        'ubersichtTagesNotizenSuchenButton
        '
        Me.ubersichtTagesNotizenSuchenButton.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtTagesNotizenSuchenButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtTagesNotizenSuchenButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtTagesNotizenSuchenButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtTagesNotizenSuchenButton.Location = New System.Drawing.Point(203, 110)
        Me.ubersichtTagesNotizenSuchenButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtTagesNotizenSuchenButton.Name = "ubersichtTagesNotizenSuchenButton"
        Me.ubersichtTagesNotizenSuchenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtTagesNotizenSuchenButton.Size = New System.Drawing.Size(61, 28)
        Me.ubersichtTagesNotizenSuchenButton.TabIndex = 163
        Me.ubersichtTagesNotizenSuchenButton.Text = "Suchen"
        Me.ToolTip1.SetToolTip(Me.ubersichtTagesNotizenSuchenButton, "Suchbegriff in Tagesnotizen suchen")
        Me.ubersichtTagesNotizenSuchenButton.UseVisualStyleBackColor = True
        '
        'ubersichtGruppe2
        '
        Me.ubersichtGruppe2.CausesValidation = False
        Me.ubersichtGruppe2.Controls.Add(Me.ubersichtTagesNotizenSuchenButton)
        Me.ubersichtGruppe2.Controls.Add(Me.ubersichtTagesNotizenSuchen)
        Me.ubersichtGruppe2.Controls.Add(Me.ubersichtTagesNotizen)
        Me.ubersichtGruppe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtGruppe2.Location = New System.Drawing.Point(444, 430)
        Me.ubersichtGruppe2.Name = "ubersichtGruppe2"
        Me.ubersichtGruppe2.Size = New System.Drawing.Size(275, 149)
        Me.ubersichtGruppe2.TabIndex = 500
        Me.ubersichtGruppe2.TabStop = False
        Me.ubersichtGruppe2.Text = "Tagesnotizen"
        '
        'ubersichtProgressBar
        '
        Me.ubersichtProgressBar.Location = New System.Drawing.Point(742, 608)
        Me.ubersichtProgressBar.Maximum = 367
        Me.ubersichtProgressBar.Name = "ubersichtProgressBar"
        Me.ubersichtProgressBar.Size = New System.Drawing.Size(115, 23)
        Me.ubersichtProgressBar.Step = 1
        Me.ubersichtProgressBar.TabIndex = 164
        '
        'ubersichtBackupButton
        '
        Me.ubersichtBackupButton.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtBackupButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtBackupButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtBackupButton.Location = New System.Drawing.Point(889, 530)
        Me.ubersichtBackupButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtBackupButton.Name = "ubersichtBackupButton"
        Me.ubersichtBackupButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtBackupButton.Size = New System.Drawing.Size(107, 31)
        Me.ubersichtBackupButton.TabIndex = 146
        Me.ubersichtBackupButton.Text = "Backup"
        Me.ToolTip1.SetToolTip(Me.ubersichtBackupButton, "Daten auf externes Laufwerk sichern")
        Me.ubersichtBackupButton.UseVisualStyleBackColor = True
        '
        'ubersichtExportButton
        '
        Me.ubersichtExportButton.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtExportButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtExportButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtExportButton.Location = New System.Drawing.Point(889, 491)
        Me.ubersichtExportButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtExportButton.Name = "ubersichtExportButton"
        Me.ubersichtExportButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtExportButton.Size = New System.Drawing.Size(107, 31)
        Me.ubersichtExportButton.TabIndex = 147
        Me.ubersichtExportButton.Text = "Exportieren"
        Me.ToolTip1.SetToolTip(Me.ubersichtExportButton, "Daten in die Zwischenablage exportieren")
        Me.ubersichtExportButton.UseVisualStyleBackColor = True
        '
        'ubersichtEinstellungenButton
        '
        Me.ubersichtEinstellungenButton.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtEinstellungenButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtEinstellungenButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtEinstellungenButton.Location = New System.Drawing.Point(889, 452)
        Me.ubersichtEinstellungenButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtEinstellungenButton.Name = "ubersichtEinstellungenButton"
        Me.ubersichtEinstellungenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtEinstellungenButton.Size = New System.Drawing.Size(107, 31)
        Me.ubersichtEinstellungenButton.TabIndex = 148
        Me.ubersichtEinstellungenButton.Text = "Einstellungen"
        Me.ToolTip1.SetToolTip(Me.ubersichtEinstellungenButton, "Programmeinstellungen vornehmen")
        Me.ubersichtEinstellungenButton.UseVisualStyleBackColor = True
        '
        'ubersichtZeit
        '
        Me.ubersichtZeit.AcceptsReturn = True
        Me.ubersichtZeit.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtZeit.BackColor = System.Drawing.Color.White
        Me.ubersichtZeit.CausesValidation = False
        Me.ubersichtZeit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtZeit.Enabled = False
        Me.ubersichtZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtZeit.ForeColor = System.Drawing.Color.Black
        Me.ubersichtZeit.Location = New System.Drawing.Point(647, 29)
        Me.ubersichtZeit.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtZeit.MaxLength = 0
        Me.ubersichtZeit.Multiline = True
        Me.ubersichtZeit.Name = "ubersichtZeit"
        Me.ubersichtZeit.ReadOnly = True
        Me.ubersichtZeit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtZeit.Size = New System.Drawing.Size(61, 27)
        Me.ubersichtZeit.TabIndex = 169
        Me.ubersichtZeit.TabStop = False
        Me.ubersichtZeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(604, 32)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 20)
        Me.Label17.TabIndex = 168
        Me.Label17.Text = "Zeit"
        '
        'ubersichtWoche
        '
        Me.ubersichtWoche.AcceptsReturn = True
        Me.ubersichtWoche.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtWoche.BackColor = System.Drawing.Color.White
        Me.ubersichtWoche.CausesValidation = False
        Me.ubersichtWoche.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtWoche.Enabled = False
        Me.ubersichtWoche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtWoche.ForeColor = System.Drawing.Color.Black
        Me.ubersichtWoche.Location = New System.Drawing.Point(546, 29)
        Me.ubersichtWoche.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtWoche.MaxLength = 0
        Me.ubersichtWoche.Multiline = True
        Me.ubersichtWoche.Name = "ubersichtWoche"
        Me.ubersichtWoche.ReadOnly = True
        Me.ubersichtWoche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtWoche.Size = New System.Drawing.Size(37, 27)
        Me.ubersichtWoche.TabIndex = 171
        Me.ubersichtWoche.TabStop = False
        Me.ubersichtWoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(482, 32)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 20)
        Me.Label16.TabIndex = 170
        Me.Label16.Text = "Woche"
        '
        'ubersichtFreieTage
        '
        Me.ubersichtFreieTage.AcceptsReturn = True
        Me.ubersichtFreieTage.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.ubersichtFreieTage.BackColor = System.Drawing.Color.White
        Me.ubersichtFreieTage.CausesValidation = False
        Me.ubersichtFreieTage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ubersichtFreieTage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtFreieTage.ForeColor = System.Drawing.Color.Black
        Me.ubersichtFreieTage.Location = New System.Drawing.Point(860, 29)
        Me.ubersichtFreieTage.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtFreieTage.MaxLength = 20
        Me.ubersichtFreieTage.Name = "ubersichtFreieTage"
        Me.ubersichtFreieTage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtFreieTage.Size = New System.Drawing.Size(136, 26)
        Me.ubersichtFreieTage.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.ubersichtFreieTage, "Bezeichnung für Sondertage")
        '
        'ubersichtFreieTageButton
        '
        Me.ubersichtFreieTageButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtFreieTageButton.Location = New System.Drawing.Point(733, 29)
        Me.ubersichtFreieTageButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtFreieTageButton.Name = "ubersichtFreieTageButton"
        Me.ubersichtFreieTageButton.Size = New System.Drawing.Size(119, 26)
        Me.ubersichtFreieTageButton.TabIndex = 101
        Me.ubersichtFreieTageButton.Text = "Sondertage >>"
        Me.ToolTip1.SetToolTip(Me.ubersichtFreieTageButton, "Jahresüberblick und Sondertage")
        Me.ubersichtFreieTageButton.UseVisualStyleBackColor = True
        '
        'ubersichtGruppe6
        '
        Me.ubersichtGruppe6.CausesValidation = False
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_1)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_3)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_2)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_4)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_5)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_6)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_7)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_8)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_9)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_10)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtStartStopButton_11)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_1)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_1)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_2)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_2)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_3)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_3)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_4)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_4)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_5)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_5)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_6)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_6)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_7)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_7)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_8)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_8)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_9)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_9)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_10)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_10)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_11)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_11)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatProzent_0)
        Me.ubersichtGruppe6.Controls.Add(Me.ubersichtKatZeit_0)
        Me.ubersichtGruppe6.Location = New System.Drawing.Point(21, 83)
        Me.ubersichtGruppe6.Name = "ubersichtGruppe6"
        Me.ubersichtGruppe6.Size = New System.Drawing.Size(406, 449)
        Me.ubersichtGruppe6.TabIndex = 200
        Me.ubersichtGruppe6.TabStop = False
        '
        'ubersichtStartStopButton_1
        '
        Me.ubersichtStartStopButton_1.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_1.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_1.Location = New System.Drawing.Point(355, 14)
        Me.ubersichtStartStopButton_1.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_1.Name = "ubersichtStartStopButton_1"
        Me.ubersichtStartStopButton_1.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_1, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_1.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_3
        '
        Me.ubersichtStartStopButton_3.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_3.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_3.Location = New System.Drawing.Point(355, 85)
        Me.ubersichtStartStopButton_3.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_3.Name = "ubersichtStartStopButton_3"
        Me.ubersichtStartStopButton_3.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_3.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_3, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_3.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_2
        '
        Me.ubersichtStartStopButton_2.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_2.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_2.Location = New System.Drawing.Point(355, 50)
        Me.ubersichtStartStopButton_2.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_2.Name = "ubersichtStartStopButton_2"
        Me.ubersichtStartStopButton_2.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_2.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_2, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_2.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_4
        '
        Me.ubersichtStartStopButton_4.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_4.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_4.Location = New System.Drawing.Point(355, 122)
        Me.ubersichtStartStopButton_4.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_4.Name = "ubersichtStartStopButton_4"
        Me.ubersichtStartStopButton_4.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_4.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_4, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_4.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_5
        '
        Me.ubersichtStartStopButton_5.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_5.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_5.Location = New System.Drawing.Point(355, 157)
        Me.ubersichtStartStopButton_5.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_5.Name = "ubersichtStartStopButton_5"
        Me.ubersichtStartStopButton_5.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_5.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_5, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_5.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_6
        '
        Me.ubersichtStartStopButton_6.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_6.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_6.Location = New System.Drawing.Point(355, 193)
        Me.ubersichtStartStopButton_6.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_6.Name = "ubersichtStartStopButton_6"
        Me.ubersichtStartStopButton_6.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_6.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_6, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_6.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_7
        '
        Me.ubersichtStartStopButton_7.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_7.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_7.Location = New System.Drawing.Point(355, 228)
        Me.ubersichtStartStopButton_7.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_7.Name = "ubersichtStartStopButton_7"
        Me.ubersichtStartStopButton_7.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_7.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_7, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_7.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_8
        '
        Me.ubersichtStartStopButton_8.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_8.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_8.Location = New System.Drawing.Point(355, 264)
        Me.ubersichtStartStopButton_8.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_8.Name = "ubersichtStartStopButton_8"
        Me.ubersichtStartStopButton_8.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_8.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_8, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_8.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_9
        '
        Me.ubersichtStartStopButton_9.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_9.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_9.Location = New System.Drawing.Point(355, 300)
        Me.ubersichtStartStopButton_9.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_9.Name = "ubersichtStartStopButton_9"
        Me.ubersichtStartStopButton_9.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_9.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_9, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_9.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_10
        '
        Me.ubersichtStartStopButton_10.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_10.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_10.Location = New System.Drawing.Point(355, 335)
        Me.ubersichtStartStopButton_10.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_10.Name = "ubersichtStartStopButton_10"
        Me.ubersichtStartStopButton_10.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_10.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_10, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_10.UseVisualStyleBackColor = True
        '
        'ubersichtStartStopButton_11
        '
        Me.ubersichtStartStopButton_11.BackgroundImage = CType(resources.GetObject("ubersichtStartStopButton_11.BackgroundImage"), System.Drawing.Image)
        Me.ubersichtStartStopButton_11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ubersichtStartStopButton_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtStartStopButton_11.Location = New System.Drawing.Point(355, 371)
        Me.ubersichtStartStopButton_11.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStartStopButton_11.Name = "ubersichtStartStopButton_11"
        Me.ubersichtStartStopButton_11.Size = New System.Drawing.Size(30, 30)
        Me.ubersichtStartStopButton_11.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.ubersichtStartStopButton_11, "Stoppuhr Ein / Aus")
        Me.ubersichtStartStopButton_11.UseVisualStyleBackColor = True
        '
        'ubersichtGruppe5
        '
        Me.ubersichtGruppe5.CausesValidation = False
        Me.ubersichtGruppe5.Controls.Add(Me.ubersichtTagPlus)
        Me.ubersichtGruppe5.Controls.Add(Me.ubersichtTagMinus)
        Me.ubersichtGruppe5.Controls.Add(Me.ubersichtHeuteButton)
        Me.ubersichtGruppe5.Location = New System.Drawing.Point(21, 7)
        Me.ubersichtGruppe5.Name = "ubersichtGruppe5"
        Me.ubersichtGruppe5.Size = New System.Drawing.Size(985, 69)
        Me.ubersichtGruppe5.TabIndex = 100
        Me.ubersichtGruppe5.TabStop = False
        '
        'ubersichtTagPlus
        '
        Me.ubersichtTagPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtTagPlus.Location = New System.Drawing.Point(322, 23)
        Me.ubersichtTagPlus.Name = "ubersichtTagPlus"
        Me.ubersichtTagPlus.Size = New System.Drawing.Size(34, 26)
        Me.ubersichtTagPlus.TabIndex = 2
        Me.ubersichtTagPlus.Text = ">"
        Me.ToolTip1.SetToolTip(Me.ubersichtTagPlus, "Anzeige einen Tag vorwärts blättern")
        Me.ubersichtTagPlus.UseVisualStyleBackColor = True
        '
        'ubersichtTagMinus
        '
        Me.ubersichtTagMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtTagMinus.Location = New System.Drawing.Point(282, 23)
        Me.ubersichtTagMinus.Name = "ubersichtTagMinus"
        Me.ubersichtTagMinus.Size = New System.Drawing.Size(34, 26)
        Me.ubersichtTagMinus.TabIndex = 1
        Me.ubersichtTagMinus.Text = "<"
        Me.ToolTip1.SetToolTip(Me.ubersichtTagMinus, "Anzeige einen Tag rückwärts blättern")
        Me.ubersichtTagMinus.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(739, 497)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 16)
        Me.Label1.TabIndex = 178
        Me.Label1.Text = "Lizenziert für:"
        '
        'ubersichtLizenzName
        '
        Me.ubersichtLizenzName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ubersichtLizenzName.Location = New System.Drawing.Point(739, 518)
        Me.ubersichtLizenzName.Name = "ubersichtLizenzName"
        Me.ubersichtLizenzName.Size = New System.Drawing.Size(143, 25)
        Me.ubersichtLizenzName.TabIndex = 179
        '
        'ubersichtTimer
        '
        Me.ubersichtTimer.Enabled = True
        Me.ubersichtTimer.Interval = 500
        '
        'ubersichtUKatName_1
        '
        Me.ubersichtUKatName_1.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatName_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatName_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtUKatName_1.Location = New System.Drawing.Point(471, 150)
        Me.ubersichtUKatName_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatName_1.Name = "ubersichtUKatName_1"
        Me.ubersichtUKatName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatName_1.Size = New System.Drawing.Size(119, 21)
        Me.ubersichtUKatName_1.TabIndex = 704
        '
        'ubersichtUKatName_2
        '
        Me.ubersichtUKatName_2.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatName_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatName_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtUKatName_2.Location = New System.Drawing.Point(472, 180)
        Me.ubersichtUKatName_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatName_2.Name = "ubersichtUKatName_2"
        Me.ubersichtUKatName_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatName_2.Size = New System.Drawing.Size(118, 21)
        Me.ubersichtUKatName_2.TabIndex = 705
        '
        'ubersichtUKatName_3
        '
        Me.ubersichtUKatName_3.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatName_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatName_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtUKatName_3.Location = New System.Drawing.Point(471, 209)
        Me.ubersichtUKatName_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatName_3.Name = "ubersichtUKatName_3"
        Me.ubersichtUKatName_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatName_3.Size = New System.Drawing.Size(119, 21)
        Me.ubersichtUKatName_3.TabIndex = 707
        '
        'ubersichtUKatName_4
        '
        Me.ubersichtUKatName_4.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatName_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatName_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtUKatName_4.Location = New System.Drawing.Point(471, 239)
        Me.ubersichtUKatName_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatName_4.Name = "ubersichtUKatName_4"
        Me.ubersichtUKatName_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatName_4.Size = New System.Drawing.Size(119, 21)
        Me.ubersichtUKatName_4.TabIndex = 708
        '
        'ubersichtUKatName_5
        '
        Me.ubersichtUKatName_5.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatName_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatName_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtUKatName_5.Location = New System.Drawing.Point(471, 268)
        Me.ubersichtUKatName_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatName_5.Name = "ubersichtUKatName_5"
        Me.ubersichtUKatName_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatName_5.Size = New System.Drawing.Size(119, 21)
        Me.ubersichtUKatName_5.TabIndex = 709
        '
        'ubersichtUKatName_6
        '
        Me.ubersichtUKatName_6.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatName_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatName_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtUKatName_6.Location = New System.Drawing.Point(471, 298)
        Me.ubersichtUKatName_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatName_6.Name = "ubersichtUKatName_6"
        Me.ubersichtUKatName_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatName_6.Size = New System.Drawing.Size(119, 21)
        Me.ubersichtUKatName_6.TabIndex = 711
        '
        'ubersichtUKatName_7
        '
        Me.ubersichtUKatName_7.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatName_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatName_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtUKatName_7.Location = New System.Drawing.Point(471, 327)
        Me.ubersichtUKatName_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatName_7.Name = "ubersichtUKatName_7"
        Me.ubersichtUKatName_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatName_7.Size = New System.Drawing.Size(119, 21)
        Me.ubersichtUKatName_7.TabIndex = 712
        '
        'ubersichtUKatName_8
        '
        Me.ubersichtUKatName_8.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatName_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatName_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtUKatName_8.Location = New System.Drawing.Point(471, 357)
        Me.ubersichtUKatName_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatName_8.Name = "ubersichtUKatName_8"
        Me.ubersichtUKatName_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatName_8.Size = New System.Drawing.Size(119, 21)
        Me.ubersichtUKatName_8.TabIndex = 713
        '
        'ubersichtUKatName_0
        '
        Me.ubersichtUKatName_0.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatName_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatName_0.Enabled = False
        Me.ubersichtUKatName_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtUKatName_0.Location = New System.Drawing.Point(471, 386)
        Me.ubersichtUKatName_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatName_0.Name = "ubersichtUKatName_0"
        Me.ubersichtUKatName_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatName_0.Size = New System.Drawing.Size(119, 21)
        Me.ubersichtUKatName_0.TabIndex = 715
        Me.ubersichtUKatName_0.Text = "Nicht zugeordnet"
        '
        'ubersichtUKatKatname
        '
        Me.ubersichtUKatKatname.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtUKatKatname.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtUKatKatname.ForeColor = System.Drawing.Color.Blue
        Me.ubersichtUKatKatname.Location = New System.Drawing.Point(451, 118)
        Me.ubersichtUKatKatname.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ubersichtUKatKatname.Name = "ubersichtUKatKatname"
        Me.ubersichtUKatKatname.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtUKatKatname.Size = New System.Drawing.Size(147, 21)
        Me.ubersichtUKatKatname.TabIndex = 702
        '
        'ubersichtOption_3
        '
        Me.ubersichtOption_3.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtOption_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtOption_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtOption_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtOption_3.Location = New System.Drawing.Point(454, 212)
        Me.ubersichtOption_3.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtOption_3.Name = "ubersichtOption_3"
        Me.ubersichtOption_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtOption_3.Size = New System.Drawing.Size(14, 14)
        Me.ubersichtOption_3.TabIndex = 706
        Me.ubersichtOption_3.Text = "Option1"
        Me.ubersichtOption_3.UseVisualStyleBackColor = False
        '
        'ubersichtOption_1
        '
        Me.ubersichtOption_1.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtOption_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtOption_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtOption_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtOption_1.Location = New System.Drawing.Point(454, 152)
        Me.ubersichtOption_1.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtOption_1.Name = "ubersichtOption_1"
        Me.ubersichtOption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtOption_1.Size = New System.Drawing.Size(14, 14)
        Me.ubersichtOption_1.TabIndex = 701
        Me.ubersichtOption_1.Text = "Option1"
        Me.ubersichtOption_1.UseVisualStyleBackColor = False
        '
        'ubersichtOption_2
        '
        Me.ubersichtOption_2.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtOption_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtOption_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtOption_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtOption_2.Location = New System.Drawing.Point(454, 182)
        Me.ubersichtOption_2.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtOption_2.Name = "ubersichtOption_2"
        Me.ubersichtOption_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtOption_2.Size = New System.Drawing.Size(14, 14)
        Me.ubersichtOption_2.TabIndex = 703
        Me.ubersichtOption_2.Text = "Option1"
        Me.ubersichtOption_2.UseVisualStyleBackColor = False
        '
        'ubersichtOption_4
        '
        Me.ubersichtOption_4.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtOption_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtOption_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtOption_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtOption_4.Location = New System.Drawing.Point(454, 241)
        Me.ubersichtOption_4.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtOption_4.Name = "ubersichtOption_4"
        Me.ubersichtOption_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtOption_4.Size = New System.Drawing.Size(14, 14)
        Me.ubersichtOption_4.TabIndex = 710
        Me.ubersichtOption_4.Text = "Option1"
        Me.ubersichtOption_4.UseVisualStyleBackColor = False
        '
        'ubersichtOption_5
        '
        Me.ubersichtOption_5.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtOption_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtOption_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtOption_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtOption_5.Location = New System.Drawing.Point(454, 271)
        Me.ubersichtOption_5.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtOption_5.Name = "ubersichtOption_5"
        Me.ubersichtOption_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtOption_5.Size = New System.Drawing.Size(14, 14)
        Me.ubersichtOption_5.TabIndex = 714
        Me.ubersichtOption_5.Text = "Option1"
        Me.ubersichtOption_5.UseVisualStyleBackColor = False
        '
        'ubersichtOption_6
        '
        Me.ubersichtOption_6.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtOption_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtOption_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtOption_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtOption_6.Location = New System.Drawing.Point(454, 301)
        Me.ubersichtOption_6.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtOption_6.Name = "ubersichtOption_6"
        Me.ubersichtOption_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtOption_6.Size = New System.Drawing.Size(14, 14)
        Me.ubersichtOption_6.TabIndex = 716
        Me.ubersichtOption_6.Text = "Option1"
        Me.ubersichtOption_6.UseVisualStyleBackColor = False
        '
        'ubersichtOption_7
        '
        Me.ubersichtOption_7.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtOption_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtOption_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtOption_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtOption_7.Location = New System.Drawing.Point(454, 330)
        Me.ubersichtOption_7.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtOption_7.Name = "ubersichtOption_7"
        Me.ubersichtOption_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtOption_7.Size = New System.Drawing.Size(14, 14)
        Me.ubersichtOption_7.TabIndex = 717
        Me.ubersichtOption_7.Text = "Option1"
        Me.ubersichtOption_7.UseVisualStyleBackColor = False
        '
        'ubersichtOption_8
        '
        Me.ubersichtOption_8.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtOption_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtOption_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ubersichtOption_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtOption_8.Location = New System.Drawing.Point(454, 360)
        Me.ubersichtOption_8.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtOption_8.Name = "ubersichtOption_8"
        Me.ubersichtOption_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtOption_8.Size = New System.Drawing.Size(14, 14)
        Me.ubersichtOption_8.TabIndex = 718
        Me.ubersichtOption_8.Text = "Option1"
        Me.ubersichtOption_8.UseVisualStyleBackColor = False
        '
        'ubersichtGruppe7
        '
        Me.ubersichtGruppe7.Controls.Add(Me.Label18)
        Me.ubersichtGruppe7.Controls.Add(Me.Label7)
        Me.ubersichtGruppe7.Location = New System.Drawing.Point(444, 83)
        Me.ubersichtGruppe7.Name = "ubersichtGruppe7"
        Me.ubersichtGruppe7.Size = New System.Drawing.Size(275, 335)
        Me.ubersichtGruppe7.TabIndex = 719
        Me.ubersichtGruppe7.TabStop = False
        Me.ubersichtGruppe7.Text = "Unterkategorien"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(214, 35)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 16)
        Me.Label18.TabIndex = 720
        Me.Label18.Text = "Total"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(162, 35)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 16)
        Me.Label7.TabIndex = 153
        Me.Label7.Text = "Tag"
        '
        'ubersichtGruppe4
        '
        Me.ubersichtGruppe4.Controls.Add(Me.Label15)
        Me.ubersichtGruppe4.Controls.Add(Me.ubersichtStopuhrZeit)
        Me.ubersichtGruppe4.Controls.Add(Me.ubersichtStopuhrLoschenButton)
        Me.ubersichtGruppe4.Location = New System.Drawing.Point(444, 585)
        Me.ubersichtGruppe4.Name = "ubersichtGruppe4"
        Me.ubersichtGruppe4.Size = New System.Drawing.Size(275, 55)
        Me.ubersichtGruppe4.TabIndex = 720
        Me.ubersichtGruppe4.TabStop = False
        '
        'ubersichtStopuhrLoschenButton
        '
        Me.ubersichtStopuhrLoschenButton.BackColor = System.Drawing.SystemColors.Control
        Me.ubersichtStopuhrLoschenButton.BackgroundImage = My.Resources.Resources.Sign_07
        Me.ubersichtStopuhrLoschenButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ubersichtStopuhrLoschenButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ubersichtStopuhrLoschenButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ubersichtStopuhrLoschenButton.Location = New System.Drawing.Point(233, 16)
        Me.ubersichtStopuhrLoschenButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ubersichtStopuhrLoschenButton.Name = "ubersichtStopuhrLoschenButton"
        Me.ubersichtStopuhrLoschenButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ubersichtStopuhrLoschenButton.Size = New System.Drawing.Size(31, 31)
        Me.ubersichtStopuhrLoschenButton.TabIndex = 158
        Me.ToolTip1.SetToolTip(Me.ubersichtStopuhrLoschenButton, "Stoppuhr abbrechen")
        Me.ubersichtStopuhrLoschenButton.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Ubersicht
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1027, 661)
        Me.Controls.Add(Me.ubersichtGruppe4)
        Me.Controls.Add(Me.ubersichtUKatName_1)
        Me.Controls.Add(Me.ubersichtUKatName_2)
        Me.Controls.Add(Me.ubersichtUKatName_3)
        Me.Controls.Add(Me.ubersichtUKatName_4)
        Me.Controls.Add(Me.ubersichtUKatName_5)
        Me.Controls.Add(Me.ubersichtUKatName_6)
        Me.Controls.Add(Me.ubersichtUKatName_7)
        Me.Controls.Add(Me.ubersichtUKatName_8)
        Me.Controls.Add(Me.ubersichtUKatName_0)
        Me.Controls.Add(Me.ubersichtUKatKatname)
        Me.Controls.Add(Me.ubersichtOption_3)
        Me.Controls.Add(Me.ubersichtOption_1)
        Me.Controls.Add(Me.ubersichtOption_2)
        Me.Controls.Add(Me.ubersichtOption_4)
        Me.Controls.Add(Me.ubersichtOption_5)
        Me.Controls.Add(Me.ubersichtOption_6)
        Me.Controls.Add(Me.ubersichtOption_7)
        Me.Controls.Add(Me.ubersichtOption_8)
        Me.Controls.Add(Me.ubersichtLizenzName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ubersichtFreieTageButton)
        Me.Controls.Add(Me.ubersichtFreieTage)
        Me.Controls.Add(Me.ubersichtWoche)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ubersichtZeit)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.ubersichtEinstellungenButton)
        Me.Controls.Add(Me.ubersichtExportButton)
        Me.Controls.Add(Me.ubersichtBackupButton)
        Me.Controls.Add(Me.ubersichtProgressBar)
        Me.Controls.Add(Me.ubersichtEndeButton)
        Me.Controls.Add(Me.ubersichtUKatTotal_0)
        Me.Controls.Add(Me.ubersichtUKatTag_0)
        Me.Controls.Add(Me.ubersichtUKatTotal_8)
        Me.Controls.Add(Me.ubersichtUKatTag_8)
        Me.Controls.Add(Me.ubersichtUKatTotal_7)
        Me.Controls.Add(Me.ubersichtUKatTag_7)
        Me.Controls.Add(Me.ubersichtUKatTotal_6)
        Me.Controls.Add(Me.ubersichtUKatTag_6)
        Me.Controls.Add(Me.ubersichtUKatTotal_5)
        Me.Controls.Add(Me.ubersichtUKatTag_5)
        Me.Controls.Add(Me.ubersichtUKatTotal_4)
        Me.Controls.Add(Me.ubersichtUKatTag_4)
        Me.Controls.Add(Me.ubersichtUKatTotal_3)
        Me.Controls.Add(Me.ubersichtUKatTag_3)
        Me.Controls.Add(Me.ubersichtUKatTotal_2)
        Me.Controls.Add(Me.ubersichtUKatTag_2)
        Me.Controls.Add(Me.ubersichtUKatTotal_1)
        Me.Controls.Add(Me.ubersichtUKatTag_1)
        Me.Controls.Add(Me.ubersichtKatName_0)
        Me.Controls.Add(Me.ubersichtKatName_11)
        Me.Controls.Add(Me.ubersichtKatName_10)
        Me.Controls.Add(Me.ubersichtKatName_9)
        Me.Controls.Add(Me.ubersichtKatName_8)
        Me.Controls.Add(Me.ubersichtKatName_7)
        Me.Controls.Add(Me.ubersichtKatName_6)
        Me.Controls.Add(Me.ubersichtKatName_5)
        Me.Controls.Add(Me.ubersichtKatName_4)
        Me.Controls.Add(Me.ubersichtKatName_3)
        Me.Controls.Add(Me.ubersichtKatName_2)
        Me.Controls.Add(Me.ubersichtKatName_1)
        Me.Controls.Add(Me.ubersichtDateTimePicker)
        Me.Controls.Add(Me.ubersichtGruppe1)
        Me.Controls.Add(Me.ubersichtGruppe3)
        Me.Controls.Add(Me.ubersichtGruppe2)
        Me.Controls.Add(Me.ubersichtGruppe6)
        Me.Controls.Add(Me.ubersichtGruppe5)
        Me.Controls.Add(Me.ubersichtGruppe7)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Ubersicht"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zeiterfassung"
        Me.ubersichtGruppe1.ResumeLayout(False)
        Me.ubersichtGruppe1.PerformLayout()
        Me.ubersichtGruppe3.ResumeLayout(False)
        Me.ubersichtGruppe3.PerformLayout()
        Me.ubersichtGruppe2.ResumeLayout(False)
        Me.ubersichtGruppe2.PerformLayout()
        Me.ubersichtGruppe6.ResumeLayout(False)
        Me.ubersichtGruppe6.PerformLayout()
        Me.ubersichtGruppe5.ResumeLayout(False)
        Me.ubersichtGruppe7.ResumeLayout(False)
        Me.ubersichtGruppe7.PerformLayout()
        Me.ubersichtGruppe4.ResumeLayout(False)
        Me.ubersichtGruppe4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
